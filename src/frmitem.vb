' Maintains the item catalogue in a Windows Forms screen over the shared OleDb connection
' g_RPSCon, and prints barcode labels for items through Crystal Reports. On load, five lookup
' combo boxes are filled, then the item grid, then the captions for the chosen language. SetLang
' must follow Populate_DGV because it addresses grid columns by position. Editing flows from a
' grid row into the text fields. Save1_BTN then either updates the item named by item_Pk_TXT or,
' when that box is empty, inserts a new item, completes it with a follow-up batch and adds its
' store row; mManualBarcode carries the Next Barcode choice into that insert, and Table3, myDA3
' and BS2 are shared between the grid fill and the grid save.
Imports System.Data
Imports System.Drawing.Image
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Convert
Imports System.Drawing

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms

Public Class frmitem
    Dim selectcommand As String
    ''' <summary>
    ''' Populate_Brand, Populate_Design, Populate_Color and Populate_Size all assign myDA2, so after
    ''' load it holds only the adapter from the last of these calls.
    ''' </summary>
    Dim myDA, myDA2, myDA3, DesignDA, ColorDA, SizeDA As OleDb.OleDbDataAdapter
    Dim Table As DataTable
    Dim Table2 As DataTable
    Dim Table3 As DataTable
    Dim DesignTable, ColorTable, SizeTable As DataTable
    Dim Command, Command2, Command3 As String
    Private Bindingsource1 As New BindingSource

    ''' <summary>
    ''' Next Barcode sets this to "M", and the insert in Save1_BTN stores item_barcodemanual 1 only
    ''' for "M"; the initial "A" and the "" left by ClearForm both store 0.
    ''' </summary>
    Private mManualBarcode As String = "A"
    ''' <summary>
    ''' BS2 sits between Table3 and both the grid and its navigator, so moving the current row in
    ''' one moves it in the other.
    ''' </summary>
    Private BS As New BindingSource, BS2 As New BindingSource


    ''' <summary>
    ''' Fills Cat_CMB with categories sorted by name. The value member is cat_pk, so SelectedValue
    ''' yields the key that the saves write into rps_item.cat_pk. Failures are logged and the combo
    ''' keeps whatever source it had.
    ''' </summary>
    Private Sub Populate_Cat()
        Try
            Dim selectcommand As New OleDb.OleDbCommand("Select cat_ID, cat_pk, cat_name from Rps_category2 order by cat_name", g_RPSCon)
            myDA = New OleDb.OleDbDataAdapter(selectcommand)
            Dim DS As New DataSet
            myDA.Fill(DS, "Cat")
            With Cat_CMB
                .DataSource = DS.Tables("Cat")
                .DisplayMember = "cat_Name"
                .ValueMember = "cat_pk"
            End With
        Catch ex As Exception
             WriteLog("Populate_Cat        " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for brands: SelectedValue is brand_pk, which Save1_BTN accepts only when it is
    ''' numeric.
    ''' </summary>
    Private Sub Populate_Brand()

        Try


            Dim selectcommand As New OleDb.OleDbCommand("Select brand_id, brand_pk, brand_name from Rps_brand order by brand_name", g_RPSCon)
            myDA2 = New OleDb.OleDbDataAdapter(selectcommand)
            Dim DS2 As New DataSet
            myDA2.Fill(DS2, "brand")

            With Brand_CMB
                .DataSource = DS2.Tables("brand")
                .DisplayMember = "brand_Name"
                .ValueMember = "brand_pk"
            End With
        Catch ex As Exception
            WriteLog("Populate_Brand        " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Designs, colors and sizes are filled the same way, each keyed by its own _pk column.
    ''' </summary>
    Private Sub Populate_Design()

        Try


            Dim selectcommand As New OleDb.OleDbCommand("Select design_id, design_pk, design_name from Rps_Design order by design_name", g_RPSCon)
            myDA2 = New OleDb.OleDbDataAdapter(selectcommand)
            Dim DS2 As New DataSet
            myDA2.Fill(DS2, "design")

            With Design_CMB
                .DataSource = DS2.Tables("design")
                .DisplayMember = "design_Name"
                .ValueMember = "design_pk"
            End With
        Catch ex As Exception
            WriteLog("Populate_Design        " & ex.Message)
        End Try
    End Sub

    Private Sub Populate_Color()

        Try


            Dim selectcommand As New OleDb.OleDbCommand("Select color_id, color_pk, color_name from Rps_color order by color_name", g_RPSCon)
            myDA2 = New OleDb.OleDbDataAdapter(selectcommand)
            Dim DS2 As New DataSet
            myDA2.Fill(DS2, "color")

            With Color_CMB
                .DataSource = DS2.Tables("color")
                .DisplayMember = "color_Name"
                .ValueMember = "color_pk"
            End With
        Catch ex As Exception
            WriteLog("Populate_Color       " & ex.Message)
        End Try
    End Sub

    Private Sub Populate_Size()

        Try


            Dim selectcommand As New OleDb.OleDbCommand("Select size_id, size_pk, size_name from Rps_size order by size_name", g_RPSCon)
            myDA2 = New OleDb.OleDbDataAdapter(selectcommand)
            Dim DS2 As New DataSet
            myDA2.Fill(DS2, "size")

            With Size_CMB
                .DataSource = DS2.Tables("size")
                .DisplayMember = "size_Name"
                .ValueMember = "size_pk"
            End With
        Catch ex As Exception
            WriteLog("Populate_Size        " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each step has its own Try so that a failure in one lookup does not stop the later ones; the
    ''' Populate methods also log their own errors. SetLang runs last because it sets headers on
    ''' columns that exist only once Populate_DGV has bound the grid. If binding failed, the
    ''' captions set before the first column reference are applied and the rest keep their designer
    ''' text.
    ''' </summary>
    Private Sub frmitem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Populate_Cat()
        Catch ex As Exception
        End Try

        Try
            Populate_Brand()
        Catch ex As Exception
        End Try

        Try
            Populate_Design()
        Catch ex As Exception
        End Try
        Try
            Populate_Color()
        Catch ex As Exception
        End Try
        Try
            Populate_Size()
        Catch ex As Exception
        End Try
        Try
            Populate_DGV()
        Catch ex As Exception
        End Try

        Try
            SetLang(g_Lang)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid from the database and replaces Table3 each time, so unsaved grid edits are
    ''' dropped.
    ''' </summary>
    Private Sub Populate_DGV()
        Try
            mQ = "  SELECT   rps_item.item_id, rps_item.Item_PK, rps_item.cat_ID, " _
            & " rps_item.cat_PK, rps_Brand.Brand_ID, rps_Brand.Brand_PK, " _
            & " rps_category2.cat_name, rps_brand.brand_name, " _
            & " rps_item.item_name, rps_item.item_unit, rps_item.item_Code, " _
            & " rps_item.item_barcode, its.items_saleprice, rps_item.item_costprice, " _
            & " item_pic  " _
            & " rps_item.item_desc, rps_item.item_reorderqty, rps_item.item_maxqty, rps_item.item_minqty, " _
            & " FROM  rps_Brand RIGHT OUTER JOIN rps_item ON rps_Brand.Brand_PK = rps_item.Brand_pk " _
            & "LEFT OUTER JOIN rps_Category2 ON rps_item.cat_pk = rps_Category2.cat_PK " _
            & " inner join rps_itemstore as ist on rps_item.item_id = ist.item_id  " _
            & " inner join rps_ItemStore as its  on rps_item.Item_PK = its.item_pk "

            ' Other code relies on this column order: 0 item_id, 1 Item_PK, 2 cat_ID, 3 cat_PK, 4
            ' Brand_ID, 5 Brand_PK, 6 item_barcode, 7 item_Code, 8 cat_name, 9 brand_name, 10
            ' item_name, 11 item_unit, 12 items_saleprice, 13 item_costprice, 14 item_pic. The
            ' outer joins keep items that have no brand, category or store row and show nulls
            ' there. An item with several rps_itemstore rows appears once per row.
            mQ = "  SELECT   rps_item.item_id, rps_item.Item_PK, rps_item.cat_ID, " _
            & " rps_item.cat_PK, rps_Brand.Brand_ID, rps_Brand.Brand_PK, rps_item.item_barcode, rps_item.item_Code, " _
            & " rps_category2.cat_name, rps_brand.brand_name, " _
            & " rps_item.item_name, rps_item.item_unit, " _
            & " ist.items_saleprice, rps_item.item_costprice, " _
            & " item_pic " _
            & "  FROM rps_Brand RIGHT OUTER JOIN" _
            & "       rps_item ON rps_Brand.Brand_PK = rps_item.Brand_pk LEFT OUTER JOIN" _
            & "       rps_Category2 ON rps_item.cat_pk = rps_Category2.cat_PK LEFT OUTER JOIN" _
            & "       rps_ItemStore AS ist ON rps_item.item_pk = ist.item_pk"
            myDA3 = New OleDb.OleDbDataAdapter(mQ, g_RPSCon)
            ' myDA3.Update in the Save_BTN handler looks to this builder for its write commands.
            Dim mcommandbuilder As New OleDb.OleDbCommandBuilder(myDA3)

            ' Detaching first makes the grid regenerate its columns from the new table when BS2 is
            ' bound again below.
            Item_DGV.DataSource = Nothing
            Table3 = New DataTable
            myDA3.Fill(Table3)
            BS2.DataSource = Table3
            rps_itemBindingNavigator1.BindingSource = BS2
            Item_DGV.DataSource = BS2
            Dim i As Integer
            ' Hides the ids, keys, barcode and code; together with 9, 11 and 13 below, only
            ' category, item name, sale price and picture stay visible.
            For i = 0 To 7
                Item_DGV.Columns(i).Visible = False
            Next
            Item_DGV.Columns(9).Visible = False
            Item_DGV.Columns(11).Visible = False
            Item_DGV.Columns(13).Visible = False
            ' Category (8) and item name (10) share the spare width, each at least 200 pixels
            ' wide.
            Item_DGV.Columns(8).MinimumWidth = 200
            Item_DGV.Columns(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Item_DGV.Columns(10).MinimumWidth = 200
            Item_DGV.Columns(10).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Catch ex As Exception
            WriteLog("Populate_DGV         " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected grid row into the edit fields and switches to the first tab. Because
    ''' item_Pk_TXT is then filled, the next Save1_BTN updates this item instead of inserting a new
    ''' one. With no row selected, SelectedRows(0) throws and the handler does nothing.
    ''' </summary>
    Private Sub Edit_BTN_Click(sender As Object, e As EventArgs) Handles Edit_BTN.Click
        Try
            With Item_DGV.SelectedRows(0)
                ' By the column order of Populate_DGV, cells 0 and 1 are item_id and Item_PK; a
                ' null shows as an empty box.
                item_id_TXT.Text = IIf(IsDBNull(.Cells(0).Value), "", .Cells(0).Value)
                item_Pk_TXT.Text = IIf(IsDBNull(.Cells(1).Value), "", .Cells(1).Value)
                item_name_TXT.Text = IIf(IsDBNull(.Cells("item_name").Value), "", .Cells("item_name").Value)
                Item_Saleprice_TXT.Text = IIf(IsDBNull(.Cells("items_saleprice").Value), "", .Cells("items_saleprice").Value)
                Barcode_TXT.Text = IIf(IsDBNull(.Cells("item_barcode").Value), "", .Cells("item_barcode").Value)
                Try
                    ' A null picture arrives as DBNull and fails the cast, so the picture box
                    ' keeps its previous image.
                    Dim bytes As Byte() = DirectCast(.Cells("item_pic").Value, Byte())
                    Dim strm As New MemoryStream(bytes)
                    Item_PicPictureBox.Image = System.Drawing.Image.FromStream(strm)
                Catch ex As Exception
                End Try
                Try
                    ' A null category or brand key is passed as "0", and any exception from
                    ' setting the combo is swallowed.
                    Cat_CMB.SelectedValue = IIf(IsDBNull(.Cells("cat_pk").Value), "0", .Cells("cat_pk").Value)
                Catch ex As Exception
                End Try
                Try
                    Brand_CMB.SelectedValue = IIf(IsDBNull(.Cells("brand_pk").Value), "0", .Cells("brand_pk").Value)
                Catch ex As Exception
                End Try
                TabControl1.SelectedIndex = 0

            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Exit_BTN.Click
        Dispose()
        Close()
    End Sub

    Private Sub SaveItem()
        Dim img As Byte() = Nothing
        If item_Pk_TXT.Text.Length > 0 Then
            mQ = "update rps_item set item_name=@name, item_desc=@desc, cat_pk=@cat, brand_pk=@brand, item_pic=@img where item_pk = @pk"
            Using cmd As New OleDb.OleDbCommand(mQ, g_RPSCon)
                cmd.Parameters.AddWithValue("@name", item_name_TXT.Text)
                cmd.Parameters.AddWithValue("@desc", item_desc_TXT.Text)
                cmd.Parameters.AddWithValue("@cat", Cat_CMB.SelectedValue)
                cmd.Parameters.AddWithValue("@brand", Brand_CMB.SelectedValue)
                cmd.Parameters.AddWithValue("@img", img)
                cmd.Parameters.AddWithValue("@pk", item_Pk_TXT.Text)
                cmd.ExecuteNonQuery()
            End Using
            Dim item_price As Decimal = 0.0
            If IsNumeric(Item_Saleprice_TXT.Text) And Len(Item_Saleprice_TXT.Text) > 0 Then
                item_price = Item_Saleprice_TXT.Text
            End If
            mQ = "update rps_itemstore set item_saleprice=@saleprice where item_id = @id and store_id = @store"
            Using cmd As New OleDb.OleDbCommand(mQ, g_RPSCon)
                cmd.Parameters.AddWithValue("@saleprice", Item_Saleprice_TXT.Text)
                cmd.Parameters.AddWithValue("@id", item_id_TXT.Text)
                cmd.Parameters.AddWithValue("@store", g_Store_ID)
                cmd.ExecuteNonQuery()
            End Using

        Else
            mQ = "insert into rps_item (item_name, item_desc, cat_pk, brand_pk) values (@name, @desc, @cat, @brand)"
            Using cmd As New OleDb.OleDbCommand(mQ, g_RPSCon)
                cmd.Parameters.AddWithValue("@name", item_name_TXT.Text)
                cmd.Parameters.AddWithValue("@desc", item_desc_TXT.Text)
                cmd.Parameters.AddWithValue("@cat", Cat_CMB.SelectedValue)
                cmd.Parameters.AddWithValue("@brand", Brand_CMB.SelectedValue)
                cmd.ExecuteNonQuery()
            End Using
            Dim item_price As Decimal = 0.0
            If IsNumeric(Item_Saleprice_TXT.Text) And Len(Item_Saleprice_TXT.Text) > 0 Then
                item_price = Item_Saleprice_TXT.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves edits made directly in the grid. The store id is put into item_storeTextBox8, EndEdit
    ''' commits the row being edited into Table3, and myDA3.Update sends the changed rows back.
    ''' Errors appear in a message box rather than in the log.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Save_BTN.Click
        Try
            item_storeTextBox8.Text = g_Store_ID

            BS2.EndEdit()
            Me.Validate()
            myDA3.Update(Table3)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' "eng" selects the English captions and any other value selects the second set. Grid headers
    ''' are addressed by their position from Populate_DGV, so column 12 is the sale price. Only the
    ''' second set also captions column 14, Save1_BTN and Close1_BTN.
    ''' </summary>
    Private Sub SetLang(p_lang As String)
        If p_lang = "eng" Then
            Me.Text = "Item"
            TabControl1.TabPages(0).Text = "New"
            TabControl1.TabPages(1).Text = "List"
            Label2.Text = "Name"
            Label3.Text = "Barcode"
            Label14.Text = "Description"
            Label6.Text = "Sale Price"
            Label5.Text = "Category"
            Label4.Text = "Brand/Compan"
            Browse_BTN.Text = "Browse"
            CatNew_LBL.Text = "New"
            BrandNew_LBL.Text = "New"
            Barcode_BTN.Text = "Next Barcode"
            PrintBarcode_BTN.Text = "Print Barcode"
            Item_DGV.Columns(8).HeaderText = "Category"
            Item_DGV.Columns(9).HeaderText = "Brand"
            Item_DGV.Columns(10).HeaderText = "Item"
            Item_DGV.Columns(12).HeaderText = "Saleprice"
            Edit_BTN.Text = "Edit"
            Save_BTN.Text = "Save"
            Exit_BTN.Text = "Exit"
        Else
            Me.Text = "العنصر"
            TabControl1.TabPages(0).Text = "جديد"
            TabControl1.TabPages(1).Text = "قائمة"
            Label2.Text = "اسم"
            Label3.Text = "الباركود"
            Label14.Text = "Description"
            Label6.Text = "سعر البيع"
            Label5.Text = "فئة"
            Label4.Text = "علامة تجارية"
            Browse_BTN.Text = "صورة"
            CatNew_LBL.Text = "جديد"
            BrandNew_LBL.Text = "جديد"
            Barcode_BTN.Text = "الباركود المقبل"
            PrintBarcode_BTN.Text = "الباركود الطباعة"
            Item_DGV.Columns(8).HeaderText = "فئة"
            Item_DGV.Columns(9).HeaderText = "علامة تجارية"
            Item_DGV.Columns(10).HeaderText = "اسم"
            Item_DGV.Columns("Items_Saleprice").HeaderText = "سعر البيع"
            Item_DGV.Columns(14).HeaderText = "صورة"
            Edit_BTN.Text = "تعديل"
            Save_BTN.Text = "حفظ"
            Exit_BTN.Text = "خروج"
            Save1_BTN.Text = "حفظ"
            Close1_BTN.Text = "خروج"
        End If
    End Sub

    ''' <summary>
    ''' Empties item_Pk_TXT so that the next Save1_BTN inserts, and resets mManualBarcode so that a
    ''' later insert is not flagged manual unless Next Barcode is pressed again. The picture,
    ''' category, brand and description keep their values and carry into the next save.
    ''' </summary>
    Private Sub ClearForm()
        item_name_TXT.Text = ""
        item_Pk_TXT.Text = ""
        item_id_TXT.Text = ""
        Barcode_TXT.Text = ""
        Item_Saleprice_TXT.Text = ""
        mManualBarcode = ""
    End Sub

    ''' <summary>
    ''' On cancel, FileName keeps its earlier value. An empty name makes FromFile throw, and that
    ''' error is swallowed, while a name from an earlier pick reloads that file.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Browse_BTN.Click
        OpenFileDialog1.Title = "Please Select a File"
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.Filter = "All Files|*.*|Image Files|*.jpg;*.gif;*.png;*.bmp"
        Try
            OpenFileDialog1.ShowDialog()
            Item_PicPictureBox.Image = System.Drawing.Image.FromFile(OpenFileDialog1.FileName)
        Catch
        End Try
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As EventArgs)
        item_storeTextBox8.Text = g_Store_ID
    End Sub

    ''' <summary>
    ''' Opens the category dialog modally and refills Cat_CMB once it closes, so a newly added
    ''' category can be chosen at once.
    ''' </summary>
    Private Sub CatNew_LBL_Click(sender As Object, e As EventArgs) Handles CatNew_LBL.Click
        frmCategory.ShowDialog()
        Populate_Cat()
    End Sub

    Private Sub BrandNew_LBL_Click(sender As Object, e As EventArgs) Handles BrandNew_LBL.Click
        frmBrand.ShowDialog()
        Populate_Brand()
    End Sub

    ''' <summary>
    ''' Brand, design, color and size follow the same pattern, each with its own dialog and refill.
    ''' </summary>
    Private Sub DesignNew_LBL_Click(sender As Object, e As EventArgs) Handles DesignNew_LBL.Click
        frmDesign.ShowDialog()
        Populate_Design()
    End Sub

    Private Sub ColorNew_LBL_Click(sender As Object, e As EventArgs) Handles ColorNew_LBL.Click
        frmColor.ShowDialog()
        Populate_Color()
    End Sub

    Private Sub SizeNew_LBL_Click(sender As Object, e As EventArgs) Handles SizeNew_LBL.Click
        frmSize.ShowDialog()
        Populate_Size()
    End Sub


    ''' <summary>
    ''' Main save of the first tab. It derives a sale price and a brand key, encodes the picture as
    ''' JPEG, then updates the item keyed by item_Pk_TXT, or inserts a new one when that box is
    ''' empty. Any error is logged and ends the save; the grid is reloaded afterwards whether or not
    ''' the save succeeded.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Save1_BTN.Click
        Try
            Dim mcommand, mcommand2, mcommand3 As String
            Dim saleprice As Decimal
            ' Empty or non-numeric text saves 0, so "abc" gives 0 and "12.5" gives 12.5.
            If Item_Saleprice_TXT.Text.Length > 0 Then
                If IsNumeric(Item_Saleprice_TXT.Text) Then
                    saleprice = Item_Saleprice_TXT.Text
                Else
                    saleprice = 0.0
                End If
            Else
                saleprice = 0.0
            End If
            Dim mBrand_ID As Long = 0
            Try
                ' And evaluates both sides. With no brand selected, SelectedValue is Nothing and
                ' ToString throws; the error is logged and the brand stays 0.
                If Brand_CMB.SelectedValue.ToString.Length > 0 And IsNumeric(Brand_CMB.SelectedValue) Then
                    mBrand_ID = Brand_CMB.SelectedValue
                End If
            Catch ex As Exception
                WriteLog("SaveCLick-A       " & ex.Message)
            End Try

            Dim newim As New MemoryStream()
            ' Without a picture, the item stores __NoImage.jpg from the startup folder instead. If
            ' that file cannot be loaded, the save stops and is only logged.
            Try
                ' Whatever format the picture was loaded from, the stored bytes are JPEG.
                Item_PicPictureBox.Image.Save(newim, System.Drawing.Imaging.ImageFormat.Jpeg)
            Catch ex As Exception
                Item_PicPictureBox.Image = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(Application.StartupPath & "\__NoImage.jpg")))
                Item_PicPictureBox.Image.Save(newim, System.Drawing.Imaging.ImageFormat.Jpeg)
            End Try

            ' Update path, in this order: the item row, then its cat_id, then the store prices.
            ' The cat_id step must come after the item update because it reads the cat_pk just
            ' written.
            If item_Pk_TXT.Text.Length > 0 Then
                mcommand = "update rps_item set  item_pic=@img, item_barcode = @barcode, item_name = @name, item_saleprice=@saleprice, cat_pk = @cat, " _
                & " brand_pk = @brand   where item_pk = @pk "
                mcommand2 = "update rps_itemstore set items_saleprice = @saleprice where item_pk = @pk"
                mcommand3 = "update rps_item set cat_id = ( select cat_id from rps_Category2 where cat_pk = (select cat_pk from rps_item where item_pk = @pk)) where item_pk = @pk2"
                ' OleDbCommand matches parameters by position, so they are added in the order
                ' their placeholders appear in the text.
                Using command As New OleDb.OleDbCommand(mcommand, g_RPSCon)
                    Dim pic_arr As Byte() = newim.ToArray()
                    command.Parameters.AddWithValue("@img", pic_arr)
                    command.Parameters.AddWithValue("@barcode", Barcode_TXT.Text)
                    command.Parameters.AddWithValue("@name", item_name_TXT.Text)
                    command.Parameters.AddWithValue("@saleprice", saleprice)
                    command.Parameters.AddWithValue("@cat", Cat_CMB.SelectedValue)
                    command.Parameters.AddWithValue("@brand", mBrand_ID)
                    command.Parameters.AddWithValue("@pk", item_Pk_TXT.Text)
                    command.ExecuteNonQuery()
                End Using
                ' @pk appears in the sub-select and @pk2 in the outer filter, so the same key is
                ' added twice. If the chosen category has no rps_Category2 row, the sub-select
                ' sets cat_id to null.
                Using command As New OleDb.OleDbCommand(mcommand3, g_RPSCon)
                    command.Parameters.AddWithValue("@pk", item_Pk_TXT.Text)
                    command.Parameters.AddWithValue("@pk2", item_Pk_TXT.Text)
                    command.ExecuteNonQuery()
                End Using
                ' This price update has no store filter, so every rps_itemstore row of the item
                ' gets the same price.
                Using command As New OleDb.OleDbCommand(mcommand2, g_RPSCon)
                    command.Parameters.AddWithValue("@saleprice", saleprice)
                    command.Parameters.AddWithValue("@pk", item_Pk_TXT.Text)
                    command.ExecuteNonQuery()
                End Using

            Else
                ' Insert path. For now @itemid receives the category key; the batch below replaces
                ' item_id with the new key. select @@identity returns that key to ExecuteScalar.
                mcommand = "insert into  rps_item (item_pic, item_barcode, item_name, item_saleprice, cat_pk, brand_pk, item_id, item_barcodemanual) " _
                & "values(@img, @barcode, @name,  @saleprice, @cat, @brand, @itemid, @manual); select @@identity;"
                Dim mitem_id As Long
                Using command As New OleDb.OleDbCommand(mcommand, g_RPSCon)
                    Dim pic_arr As Byte() = newim.ToArray()
                    command.Parameters.AddWithValue("@img", pic_arr)
                    ' No typed barcode stays null so that the batch below gives the item its key.
                    command.Parameters.AddWithValue("@barcode", IIf(Barcode_TXT.Text = "", DBNull.Value, Barcode_TXT.Text))
                    command.Parameters.AddWithValue("@name", item_name_TXT.Text)
                    command.Parameters.AddWithValue("@saleprice", saleprice)
                    command.Parameters.AddWithValue("@cat", Cat_CMB.SelectedValue)
                    command.Parameters.AddWithValue("@brand", mBrand_ID)
                    command.Parameters.AddWithValue("@itemid", Cat_CMB.SelectedValue)
                    ' The flag is 1 only when Next Barcode was pressed since the last ClearForm.
                    command.Parameters.AddWithValue("@manual", IIf(mManualBarcode = "M", 1, 0))
                    ' Every step after this point is keyed by mitem_id.
                    mitem_id = command.ExecuteScalar
                End Using
                ' This batch runs after the insert because it needs the new key. It copies cat_id
                ' from the chosen category and makes item_id equal the key. A null item_barcode
                ' takes the key as text, so key 57 becomes '57'. The typed barcode goes into
                ' item_code only when that is null; no typed barcode leaves item_code null.
                Using command As New OleDb.OleDbCommand("update rps_item set cat_id = ( select cat_id from rps_Category2 where cat_pk = (select cat_pk from rps_item where item_pk = " & mitem_id.ToString & ")) where item_pk = " & mitem_id.ToString & _
                "; update rps_item set item_barcode = '" & mitem_id.ToString & "'  where item_pk = " & mitem_id.ToString & " and item_barcode is null; " &
                " update rps_item set item_id = " & mitem_id.ToString & " where item_pk = " & mitem_id.ToString &
                ";  update rps_item set item_barcode = '" & mitem_id.ToString & "'  where item_pk = " & mitem_id.ToString & " and item_barcode is null; " &
                " update rps_item set item_code = @code where item_pk = " & mitem_id.ToString & " and item_code is null", g_RPSCon)
                    ' The key values are concatenated into the text from a Long. @code is the only
                    ' parameter in the batch, and like @barcode it becomes null when no barcode
                    ' was typed.
                    command.Parameters.AddWithValue("@code", IIf(Barcode_TXT.Text = "", DBNull.Value, Barcode_TXT.Text))
                    command.ExecuteNonQuery()
                End Using
                ' Adds the store row, with item_id and item_pk both set to the new key. For
                ' example, key 57, price 12.5 and store 3 give values (57,57, 12.5, 3).
                mcommand2 = "insert into rps_itemstore (item_id, item_pk, items_saleprice, store_id) values ({0},{1}, {2}, {3})"
                mcommand2 = String.Format(mcommand2, mitem_id, mitem_id, saleprice, g_Store_ID)

                Using command As New OleDb.OleDbCommand(mcommand2, g_RPSCon)
                    command.ExecuteNonQuery()
                End Using
            End If
            ' Reached only after every statement succeeded. On an error, the message is logged and
            ' the fields keep their values for another try.
            ClearForm()
            MsgBox(IIf(g_Lang = "eng", "Saved", "تم الحفظ"))
        Catch ex As Exception
            WriteLog("SaveClick        " & ex.Message)
        End Try
        Try
            ' The grid is refilled in both cases, so the list shows whatever part of the save
            ' reached the database.
            Populate_DGV()
        Catch ex As Exception
            WriteLog("Populate_DGV       " & ex.Message)
        End Try

    End Sub


    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Close1_BTN.Click
        Close()
        Dispose()
    End Sub

    ''' <summary>
    ''' Builds one label row per item and copy for items whose pk lies between p_FromItem and
    ''' p_ToItem. It then shows the rows in the viewer or sends them to the printer.
    ''' </summary>
    Public Sub PrintReport(p_FromItem As Integer, p_ToItem As Integer, p_Qty As Integer, p_Print As Boolean)
        Dim cryRpt As New ReportDocument
        Dim dbDA As New OleDb.OleDbDataAdapter
        Dim mdbDS As New DataSet
        Try
            Dim vQuery As String = " SELECT rps_Item.item_saleprice, rps_Item.item_name, rps_Item.item_id, '*' + " _
            & "rps_Item.item_barcode + '*' as item_barcode  FROM  rps_Counter CROSS JOIN " _
            & " rps_Item   where rps_item.item_pk >= {0} and rps_item.item_pk <= {1} " _
            & " and rps_counter.C_ID <= {2}   order by 2 "
            ' The cross join repeats each item in the pk range once for each rps_Counter row whose
            ' C_ID is at most p_Qty; with counter ids 1, 2, 3 and p_Qty 3, item 57 yields three
            ' rows. The inner join to rps_itemstore drops items that have no store row and repeats
            ' items that have several. order by 2 sorts by item name.
            vQuery = "SELECT     rps_Itemstore.items_saleprice as item_saleprice, rps_Item.item_name, " _
                & " rps_Item.item_id,   rps_Item.item_barcode   as item_barcode " _
                & " FROM  rps_Counter CROSS JOIN " _
                & " rps_Item inner join rps_itemstore " _
                & " on rps_item.item_pk = rps_itemstore.item_pk " _
                & " where rps_item.item_pk >= {0} and rps_item.item_pk <= {1} " _
                & " and rps_counter.C_ID <= {2}   order by 2  "
            vQuery = String.Format(vQuery, p_FromItem, p_ToItem, p_Qty)
            dbDA = New OleDb.OleDbDataAdapter(vQuery, g_RPSCon)
            dbDA.Fill(mdbDS)
            Dim mRepPath As String = "C:\Data\Garnolin\rpos_ml\rpOS\Reports"
            ' The report files are taken from the g_SystemFiles folder, and the log line records
            ' the folder used.
            mRepPath = g_SystemFiles
            WriteLog("Going to load report. mRepPath=" & mRepPath & ", g_SystemFiles=" & g_SystemFiles)
            ' "eng" loads rptBarcode.rpt; any other language loads the _AR layout.
            If g_Lang = "eng" Then
                cryRpt.Load(mRepPath & "\rptBarcode.rpt")
            Else
                cryRpt.Load(mRepPath & "\rptBarcode_AR.rpt")
            End If

            ' The report is fed the first table of the fill instead of querying the database
            ' itself.
            cryRpt.SetDataSource(mdbDS.Tables(0))
            cryRpt.Refresh()

            ' False opens the viewer window. True prints one copy without preview, uncollated,
            ' from page 1 with an end page of -1.
            If p_Print = False Then
                frmViewReport.CrystalReportViewer.ReportSource = cryRpt
                frmViewReport.Show()
            Else
                cryRpt.PrintToPrinter(1, False, 1, -1)
            End If

        Catch ex As Exception
            WriteLog(ex.Message)
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' With no item chosen, the item picker opens instead and nothing is printed. A second click
    ''' then prints BarcodeQty_NUD.Value labels of that single item, which serves as both ends of
    ''' the range.
    ''' </summary>
    Private Sub PrintBarcode_BTN_Click(sender As Object, e As EventArgs) Handles PrintBarcode_BTN.Click
        If txtFromItem.Text.Length < 1 Then
            ShowItemLov()
        Else
            PrintReport(txtFromItem.Text, txtFromItem.Text, BarcodeQty_NUD.Value, True)
        End If
    End Sub

    Private Sub BarcodeQty_NUD_ValueChanged(sender As Object, e As EventArgs) Handles BarcodeQty_NUD.ValueChanged

    End Sub

    ''' <summary>
    ''' Proposes the next manual barcode: the largest item_barcode among manual items plus one,
    ''' left-padded with zeros to six digits. A maximum of 41 gives "000042", and with no manual
    ''' items isnull yields 0, giving "000001". It also sets mManualBarcode to "M" so that the next
    ''' insert is flagged manual.
    ''' </summary>
    Private Sub Barcode_BTN_Click(sender As Object, e As EventArgs) Handles Barcode_BTN.Click
        Try
            Dim mcommand As String = "select isnull(MAX(item_barcode), 0) + 1 from rps_item where item_barcodemanual = 1;"
            Using command As New OleDb.OleDbCommand(mcommand, g_RPSCon)
                Dim mresult As Object = command.ExecuteScalar()
                Barcode_TXT.Text = mresult.ToString.PadLeft(6, "0"c)
                mManualBarcode = "M"
            End Using
        Catch ex As Exception
            WriteLog("NextBarcode        " & ex.Message)
        End Try
    End Sub

    Private Sub btnItem_Click(sender As Object, e As EventArgs) Handles btnItem.Click
        ShowItemLov()
    End Sub

    ''' <summary>
    ''' Clicking the item label shows or hides the item id box.
    ''' </summary>
    Private Sub lblItemName_Click(sender As Object, e As EventArgs) Handles lblItemName.Click
        txtFromItem.Visible = Not (txtFromItem.Visible)
    End Sub

    ''' <summary>
    ''' Works like Print Barcode, but opens the report in the viewer instead of printing it.
    ''' </summary>
    Private Sub ShowBarcode_BTN_Click(sender As Object, e As EventArgs) Handles ShowBarcode_BTN.Click
        If txtFromItem.Text.Length < 1 Then
            ShowItemLov()
        Else
            PrintReport(txtFromItem.Text, txtFromItem.Text, BarcodeQty_NUD.Value, False)
        End If
    End Sub

    ''' <summary>
    ''' Opens the item picker modally with no filter and copies the chosen id and name. The print
    ''' and show buttons pass that id box as both ends of the item range.
    ''' </summary>
    Private Sub ShowItemLov()
        Try
            Dim mfrmLovItem As New frmLOVItem
            mfrmLovItem.WhereClause_LOV = ""
            mfrmLovItem.ShowDialog()
            txtFromItem.Text = mfrmLovItem.ItemID_LOV
            lblItemName.Text = mfrmLovItem.ItemName_LOV
            mfrmLovItem.Dispose()
        Catch ex As Exception

        End Try
    End Sub


End Class
