' Prepares the purchase form when it loads. It resets selection state and applies the language,
' then loads the logo, categories and customers. It restores splitter positions first from
' rps_config and then from My.Settings, and it hides the tab headers. It shows the form maximized
' before loading items, config, store data and the user's rights. Form-level fields such as
' msf_showitemspage and mSF_SerialSystem are shared between the load handler, which reads them,
' and SReadConfig, which fills them from rps_Config. SetWebDesktopRights uses numbered acs_users
' flags to show or hide buttons, and Populate_Customer binds customer accounts to Cust_DGV through
' Cust_BS.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports MessagingToolkit.QRCode.Codec
Imports System.Management
Imports System.Data.SqlClient
Partial Public Class PurchaseFRM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs most setup steps inside their own Try, so a failing step (a missing image, an absent
    ''' config column, a short grid) is skipped and later steps still run. Only the focus and
    ''' serial-panel steps show a message box, and the image step writes a log entry.
    ''' </summary>
    Private Sub frmSale_Load(sender As Object, e As EventArgs)
        Try
            g_Itemgroup_ID = 0

        Catch ex As Exception
        End Try
        Try
            mPreviousSaleItem = ""
        Catch ex As Exception
        End Try

        Try
            SetLang(g_Lang)
        Catch ex As Exception
        End Try

        Try
            ' Loads the logo from the g_SystemFiles folder and gives the same Image object to the
            ' item panel, so both controls show one loaded file.
            Logo_PIC.BackgroundImage = Image.FromFile(g_SystemFiles & "\pos_logo.png")
            fpItems1.BackgroundImage = Logo_PIC.BackgroundImage
        Catch ex As Exception
        End Try
        Try
            PopulateCategory()
        Catch ex As Exception
        End Try
        Try
            ' Resets the selected customer-tab index to 0 before the customer list is rebuilt.
            mSF_SelectedTab = 0
            Populate_Customer()
        Catch ex As Exception
        End Try
        Try
            txtItem_BarCode.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            Try
                ' Visibility follows whatever mSF_SerialSystem holds at this moment; SReadConfig
                ' is one method that sets it from the sf_SerialSystem column.
                IMEI_PNL.Visible = mSF_SerialSystem
            Catch ex As Exception

            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            ' ExecuteScalar returns the first column of the first row, and the value is converted
            ' implicitly on assignment. A null, non-numeric or out-of-range value throws, and the
            ' catch keeps the designer distance; g_RPSCon must already be open here.
            Using cmd As New OleDbCommand("select top 1 sf_splitter from rps_config", g_RPSCon)
                Me.SplitContainer3.SplitterDistance = cmd.ExecuteScalar
            End Using
        Catch ex As Exception
        End Try
        Try
            Using cmd As New OleDbCommand("select top 1 sf_splitterItems from rps_config", g_RPSCon)
                SplitContainer1.SplitterDistance = cmd.ExecuteScalar
            End Using
        Catch ex As Exception
        End Try
        Try
            ' When the items page is switched off, the hidden-header tab control is moved straight
            ' to page index 2 instead.
            If msf_showitemspage = False Then
                Dim TP As New TabPage
                TP.Name = "items"
                tabSaleItems.SelectTab(2)
            End If
        Catch ex As Exception
        End Try

        Try
            Dim BPath As String = Application.StartupPath + "\image\system\"
            Me.GoDown_PNL.BackgroundImage = Image.FromFile(BPath & "down.png")
            Me.GoUp_PNL.BackgroundImage = Image.FromFile(BPath & "up.png")
            Me.DeleteLine_PNL.BackgroundImage = Image.FromFile(BPath & "deleteline.png")
            Me.ChangeQty_PNL.BackgroundImage = Image.FromFile(BPath & "changeqty.png")
            Me.CancelBill_PNL.BackgroundImage = Image.FromFile(BPath & "cancelbill.png")
            Me.Exit_PNL.BackgroundImage = Image.FromFile(BPath & "sale_exit.png")
            ' An alpha of 215 out of 255 makes the light yellow about 84 percent opaque, so some
            ' of each panel image shows through the buttons.
            Me.GoDown_BTN.BackColor = Color.FromArgb(215, 255, 255, 155)
            Me.GoUp_BTN.BackColor = Color.FromArgb(215, 255, 255, 155)
            Me.DeleteLine_BTN.BackColor = Color.FromArgb(215, 255, 255, 155)
            Me.ChangeQty_BTN.BackColor = Color.FromArgb(215, 255, 255, 155)
            Me.CancelBill_BTN.BackColor = Color.FromArgb(215, 255, 255, 155)
            Me.Exit_BTN.BackColor = Color.FromArgb(215, 255, 255, 155)
        Catch ex As Exception
            WriteLog("ImageNotFound: " & ex.Message)
        End Try
        Try
            ' In each of the three grids, column 2 gets width 170 and columns 4 through 8
            ' inclusive get width 60. A grid with fewer than nine columns throws, and the catch
            ' skips any grids after it.
            Sales2_SS_DGV.Columns(2).Width = 170
            For i = 4 To 8
                Sales2_SS_DGV.Columns(i).Width = 60

            Next i
            Sales3_SS_DGV.Columns(2).Width = 170
            For i = 4 To 8
                Sales3_SS_DGV.Columns(i).Width = 60

            Next i
            Sales5_SS_DGV.Columns(2).Width = 170
            For i = 4 To 8
                Sales5_SS_DGV.Columns(i).Width = 60

            Next i
        Catch ex As Exception
        End Try
        Try
            ''customer pannel
            Layer2_PNL.Width = 475
            Layer2_PNL.Height = 550

            ' Centres the 475 by 550 panel; for example, a form 1275 wide gives Left = (1275 -
            ' 475) / 2 = 400. The division yields a Double, which is converted to the Integer
            ' property.
            Layer2_PNL.Left = (Me.Width - Layer2_PNL.Width) / 2
            Layer2_PNL.Top = (Me.Height - Layer2_PNL.Height) / 2
            Customer_TAB.Appearance = TabAppearance.FlatButtons
            ' Flat buttons with a fixed item size of height 1 shrink the tab headers to almost
            ' nothing, so pages are changed from code through SelectTab or SelectedIndex, not by
            ' clicking.
            Customer_TAB.ItemSize = New Size(0, 1)
            Customer_TAB.SizeMode = TabSizeMode.Fixed
            tabSaleItems.Appearance = TabAppearance.FlatButtons
            tabSaleItems.ItemSize = New Size(0, 1)
            tabSaleItems.SizeMode = TabSizeMode.Fixed
        Catch ex As Exception
        End Try
        Try
            Dim BPath As String = Application.StartupPath + "\image\system\"

        Catch ex As Exception
        End Try


        Try
            If g_Lang = "eng" Then
            Else
            End If
        Catch ex As Exception
        End Try


        ' The form is shown and maximized before the splitter distances below are applied, so they
        ' are checked against the maximized size, which allows larger values.
        Me.Visible = True
        Show()
        WindowState = FormWindowState.Maximized


        ' This step is outside any Try. If TabControl1 has fewer than two pages, the exception
        ' leaves the load handler and none of the following steps run.
        TabControl1.TabPages.RemoveAt(1)
        Try
            ' These My.Settings values override the rps_config distances set earlier. An
            ' out-of-range first value throws and also skips the SplitContainer3 line.
            SplitContainer1.SplitterDistance = My.Settings.Splitter1_SD
            SplitContainer3.SplitterDistance = My.Settings.Splitter3_SD
        Catch ex As Exception
        End Try
        Try
            Cust_DGV.Rows(0).Selected = True
        Catch ex As Exception
        End Try
        Try
            ' An ItemView of "2" picks the second display page; any other value, empty included,
            ' picks the first.
            If My.Settings.ItemView = "2" Then
                ItemDisplayFormat_TAB.SelectedIndex = 1
            Else
                ItemDisplayFormat_TAB.SelectedIndex = 0
            End If
        Catch ex As Exception
        End Try
        ' This call is also outside any Try, so an exception here ends the load before config,
        ' store data and rights are read.
        Populate_ItemsDGV()
        Try
            ReadConfig()
        Catch ex As Exception
        End Try
        Try
            ReadStoreData()
        Catch ex As Exception
        End Try
        Try
            SetWebDesktopRights()
        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Copies rps_Config columns into form-level fields through the shared cmd and rdr. With
    ''' several rows the last row wins, and with no rows every field keeps its earlier value. On any
    ''' error it logs RC2 with the message and closes the reader.
    ''' </summary>
    Public Sub SReadConfig()

        mQ = "Select SF_CatBtn_Width, SF_CatBtn_Height, SF_ItemBtn_Width, SF_ItemBtn_Height, " & _
             " SF_CurrencyBtn_Width, SF_CurrencyBtn_Height, " & _
             " SF_DisplayCustAddress, SF_DisplayCustNote, SF_EnableSaleBonusPoints, SF_DisplayCustCreditLimit, " & _
             " SF_PrintSaleInvoice, SF_PreviewSaleInvoice, cnf_TableSystem , SF_ShowDiscountColumn, sf_showpackingpanel, " & _
             " sf_showitemspage, sf_SerialSystem, sf_splitter, sf_Netprinter2, sf_Netprinter3, login_Userlist, " & _
             " sf_printer2copies, sf_printer3copies " & _
             " from rps_Config"
        WriteLog("RC1")
        Try
            cmd.CommandText = mQ
            rdr = cmd.ExecuteReader
            While rdr.Read
                ' Columns 0 to 11 are read by position in select-list order, so reordering the
                ' select moves values into the wrong fields. A null in one of these columns throws
                ' and leaves the later fields unset.
                mSF_CatBtn_Width = rdr.Item(0)
                mSF_CatBtn_Height = rdr.Item(1)
                mSF_ItemBtn_Width = rdr.Item(2)
                mSF_ItemBtn_Height = rdr.Item(3)
                mSF_CurrencyBtn_Width = rdr.Item(4)
                mSF_CurrencyBtn_Height = rdr.Item(5)
                mSF_ShowDiscountColumn = rdr.Item("SF_ShowDiscountColumn")
                mSF_DisplayCustAddress = rdr.Item(6)
                mSF_DisplayCustNote = rdr.Item(7)
                mSF_EnableSaleBonusPoints = rdr.Item(8)
                mSF_DisplayCustCreditLimit = rdr.Item(9)
                mSF_PrintSaleInvoice = rdr.Item(10)
                mSF_PreviewSaleInvoice = rdr.Item(11)
                mSF_ShowPackingPanel = rdr.Item("sf_showpackingpanel")
                mSF_ShowTablesPage = rdr.Item("cnf_TableSystem")
                msf_showitemspage = rdr.Item("sf_showitemspage")
                mSF_SerialSystem = rdr.Item("sf_SerialSystem")
                mSF_Splitter = CLng(rdr.Item("sf_Splitter"))
                ' A null printer name becomes an empty string, and a null copy count becomes "1".
                mSF_Netprinter2 = IIf(IsDBNull(rdr.Item("sf_Netprinter2")), "", rdr.Item("sf_Netprinter2"))
                mSF_Netprinter3 = IIf(IsDBNull(rdr.Item("sf_Netprinter3")), "", rdr.Item("sf_Netprinter3"))
                mSF_Netprinter2Copies = IIf(IsDBNull(rdr.Item("sf_printer2copies")), "1", rdr.Item("sf_printer2copies"))
                mSF_Netprinter3Copies = IIf(IsDBNull(rdr.Item("sf_printer3copies")), "1", rdr.Item("sf_printer3copies"))
                ' The field is True only when login_userlist equals 1.
                mLogin_Uerlist = IIf(rdr.Item("login_userlist") = 1, True, False)
                ' Ordinal 12 is cnf_TableSystem in the select list; a null maps to False.
                g_TableSystem = IIf(IsDBNull(rdr.Item(12)) = True, False, rdr.Item(12))
            End While
            rdr.Close()
        Catch ex As Exception
            WriteLog("RC2: " & ex.Message)
            rdr.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Finds the logged-in user's acs_users row by login name, passed as an OleDb positional
    ''' parameter; a Nothing name is sent as an empty string. Each flag equal to 1 shows or enables
    ''' its control, and any other value hides or disables it. If no row matches, every control
    ''' keeps its current state.
    ''' </summary>
    Public Sub SetWebDesktopRights()
        Using cmd As New OleDbCommand("select * from acs_users where u_loginName = ?", g_RPSCon)
            cmd.Parameters.AddWithValue("?", If(g_User_LoginName, ""))
            Using rdr As OleDbDataReader = cmd.ExecuteReader
                While rdr.Read
                    Dim u_flag1, u_flag2, u_flag3, u_flag4, u_flag5 As Long
                    Dim u_flag6, u_flag7, u_flag8, u_flag9, u_flag10 As Long
                    Dim u_flag11, u_flag12, u_flag13, u_flag14, u_flag15 As Long
                    Dim u_flag16, u_flag17, u_flag18, u_flag19, u_flag20 As Long
                    ' Every flag is converted to Long, so a null in any of the twenty columns
                    ' throws before a single control is changed.
                    u_flag1 = rdr("u_Flag1")
                    u_flag2 = rdr("u_Flag2")
                    u_flag3 = rdr("u_Flag3")
                    u_flag4 = rdr("u_Flag4")
                    u_flag5 = rdr("u_Flag5")
                    u_flag6 = rdr("u_Flag6")
                    u_flag7 = rdr("u_Flag7")
                    u_flag8 = rdr("u_Flag8")
                    u_flag9 = rdr("u_Flag9")
                    u_flag10 = rdr("u_Flag10")
                    u_flag11 = rdr("u_Flag11")
                    u_flag12 = rdr("u_Flag12")
                    u_flag13 = rdr("u_Flag13")
                    u_flag14 = rdr("u_Flag14")
                    u_flag15 = rdr("u_Flag15")
                    u_flag16 = rdr("u_Flag16")
                    u_flag17 = rdr("u_Flag17")
                    u_flag18 = rdr("u_Flag18")
                    u_flag19 = rdr("u_Flag19")
                    u_flag20 = rdr("u_Flag20")
                    'Sale Screen
                    If u_flag3 = 1 Then
                        SaleReturn_BTN.Visible = True
                    Else
                        SaleReturn_BTN.Visible = False
                    End If
                    If u_flag4 = 1 Then
                        Discount_BTN.Visible = True
                    Else
                        Discount_BTN.Visible = False
                    End If
                    If u_flag8 = 1 Then
                        Print_BTN.Visible = True
                    Else
                        Print_BTN.Visible = False
                    End If

                    If u_flag10 = 1 Then
                        Save_BTN.Visible = True
                    Else
                        Save_BTN.Visible = False
                    End If
                    ' The posting button needs both the user's flag 11 and the global
                    ' g_AutoPostFbr value of 1. Otherwise the button is hidden and the posted tab
                    ' is removed by its key.
                    If u_flag11 = 1 And g_AutoPostFbr = 1 Then
                        PostToFBR_BTN.Visible = True
                    Else
                        PostToFBR_BTN.Visible = False
                        SS_TAB.TabPages.RemoveByKey("PostedToFbrTP")
                    End If
                    If u_flag12 = 1 And g_AutoSetTaxPercent = 1 Then
                    Else
                    End If
                    If u_flag13 = 1 Then
                    Else
                    End If
                    ' Flag 14 decides whether both date-range pickers can be changed.
                    If u_flag14 = 1 Then
                        dtpFromDate.Enabled = True
                        dtpToDate.Enabled = True
                    Else
                        dtpFromDate.Enabled = False
                        dtpToDate.Enabled = False
                    End If
                    If u_flag15 = 1 Then
                    Else
                    End If
                    ' Screens menu: the FBR upload needs flag 11 as PostToFBR_BTN does, and the item
                    ' master with picture needs the save (19) or edit (20) item right.
                    FbrUpload_MI.Enabled = (u_flag11 = 1)
                    Item_MI.Enabled = (u_flag19 = 1 Or u_flag20 = 1)
                End While
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Rebuilds the customer grid. It clears the old bindings, opens g_RPSCon if it is not open,
    ''' and fills a new DataTable with accounts whose ch_type2 is 'cust'. It binds that table
    ''' through Cust_BS and hides column 0 (Ch_pk), and column 3 takes the spare width with a
    ''' 100-pixel minimum. Headers and captions are English when g_Lang is "eng" and are otherwise
    ''' built from character codes.
    ''' </summary>
    Public Sub Populate_Customer()
        Try
            Try
                Cust_DGV.DataSource = Nothing
                Cust_BS.datasource = Nothing
            Catch ex As Exception
            End Try

            ' Order By 2 sorts on the second select column, Ch_desc, in descending order.
            mQ = "select Ch_pk, Ch_desc as Customer, ch_mobile as Phone, ch_address as Address from rps_chartofaccount where ch_type2 = 'cust' Order By 2 desc"
            If g_RPSCon.State = ConnectionState.Open Then
            Else
                g_RPSCon.Open()
            End If
            Dim adap As New OleDbDataAdapter(mQ, g_RPSCon)
            Dim dt As New DataTable
            adap.Fill(dt)
            Cust_BS.DataSource = dt
            Cust_DGV.DataSource = Cust_BS
            Cust_DGV.Columns(0).Visible = False
            Cust_DGV.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Cust_DGV.Columns(3).MinimumWidth = 100
            If g_Lang = "eng" Then
                Cust_DGV.Columns(1).HeaderText = "Name"
                Cust_DGV.Columns(2).HeaderText = "Cell#"
                Cust_DGV.Columns(3).HeaderText = "Address"
                CustTabClose_BTN.Text = "Close"
                SelectCustomer_BTN.Text = "Select"
            Else
                Cust_DGV.Columns(1).HeaderText = ChrW(1575) & ChrW(1587) & ChrW(1605)
                Cust_DGV.Columns(2).HeaderText = ChrW(1575) & ChrW(1604) & ChrW(1578) & ChrW(1604) & ChrW(1610) & ChrW(1601) & ChrW(1608) & ChrW(1606) & ChrW(32) & ChrW(1575) & ChrW(1604) & ChrW(1605) & ChrW(1581) & ChrW(1605) & ChrW(1608) & ChrW(1604)
                Cust_DGV.Columns(3).HeaderText = ChrW(1593) & ChrW(1606) & ChrW(1608) & ChrW(1575) & ChrW(1606)
                CustTabClose_BTN.Text = ChrW(1571) & ChrW(1594) & ChrW(1604) & ChrW(1602)
                SelectCustomer_BTN.Text = ChrW(1575) & ChrW(1582) & ChrW(1578) & ChrW(1575) & ChrW(1585)
            End If
        Catch ex As Exception
            MsgBox("Problem with Customer data ! " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the same accounts through the form's Cust_Adapter and Cust_DS, using ch_phonecell and
    ''' ascending order. The dataset is not cleared first, so Fill adds rows to whatever CustTBL
    ''' already holds.
    ''' </summary>
    Public Sub xPopulate_Customer()
        Dim ex As Exception
        Try
            Try
                Cust_DGV.DataSource = Nothing
            Catch ex
            End Try

            mQ = "select Ch_pk, Ch_desc as Customer, ch_phonecell as Phone, ch_address as Address from rps_chartofaccount where ch_type2 = 'cust' Order By 2 "
            ' IsClosed is True for any connection state other than Open.
            Dim IsClosed As Boolean = (g_RPSCon.State = ConnectionState.Open) = False
            If IsClosed Then g_RPSCon.Open()
            Cust_Adapter.SelectCommand = New OleDbCommand(mQ, g_RPSCon)
            Cust_Adapter.Fill(Cust_DS, "CustTBL")
            Cust_BS.DataSource = Cust_DS
            Cust_BS.DataMember = "CustTBL"
            Cust_DGV.DataSource = Cust_BS
            Cust_DGV.Columns(0).Visible = False
            Cust_DGV.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Cust_DGV.Columns(3).MinimumWidth = 100
        Catch ex
            MsgBox("Problem with Customer data ! " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only an edit in column 2 recalculates its row through SetSaleRow; edits in other columns are
    ''' ignored, and errors are swallowed.
    ''' </summary>
    Private Sub dgvSale_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If e.ColumnIndex = 2 Then
                SetSaleRow(e.RowIndex)
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
