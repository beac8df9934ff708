Imports System.Data.OleDb
Imports System.Net
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Management


''' <summary>
''' Holds the process-wide state that every routine here shares. g_RPSCon is the local OLE DB
''' connection, which Main opens before any query runs. myCon is the server connection, which
''' ConnectToMySql replaces on each call. Scratch fields such as mQ are overwritten by one routine
''' after another. Nothing here guards these fields with locks. A routine that yields to the UI
''' through Application.DoEvents can therefore find mQ or myCon changed by another routine when it
''' resumes.
''' </summary>
Module modGlobals
    Public CDataSvcs As CDataServices
    ''' <summary>
    ''' Supplies MsgCaption, the title that Main uses for its critical message boxes.
    ''' </summary>
    Public g_myAppConsts As New CConstants
    Public g_bOk As Boolean  ' Generic variable for miscellaneous purposes, on success indicates successful completion.
    Public g_sDbLocation As String ' Database file actual location, can be different than the application folder
    Public g_LDBType As String  ' local's Database type: "A" --> MS-Access, "S" --> Microsoft SQL Server
    Public g_FbrPosId As String
    Public g_FbrUSIN As String
    Public g_FbrLocalURL As String

    Public g_ConStr As String    ' Global var for Handling config
    ''' <summary>
    ''' Main sets this to the startup folder. PrintVch builds each report file path from it.
    ''' </summary>
    Public g_SystemFiles As String
    ''' <summary>
    ''' Used as the store filter in every download and written as wh_id on uploaded vouchers.
    ''' Nothing in this module assigns it, so while it is 0 those filters match only rows whose
    ''' wh_id is 0.
    ''' </summary>
    Public g_Store_ID As Long
    Public g_Store_DocPrefix As String
    Public g_Emp_ID As Integer
    ''' <summary>
    ''' Used as the company filter for server queries and written as cmp_id on uploaded voucher
    ''' headers and sale lines. Nothing in this module assigns it.
    ''' </summary>
    Public g_Cmp_ID As Integer
    Public g_Currency_ID As Integer
    ''' <summary>
    ''' ReadConfig fills this from cnf_TableSystem, read by ordinal 12. A null value becomes False.
    ''' </summary>
    Public g_TableSystem As Boolean
    ''' <summary>
    ''' GetWebRights and getRights both match local users on this login. Both replace Nothing with
    ''' an empty string before binding it.
    ''' </summary>
    Public g_User_LoginName As String
    Public g_User_Name As String
    Public g_Cust_Account As String
    Public g_JobID As Long
    ''' <summary>
    ''' Shared SQL text buffer. ReadConfig, the upload and download routines, SaveCustBasic and
    ''' Download_user all overwrite it. Its value is only meaningful right after the routine that
    ''' set it, so never read it later expecting the same query.
    ''' </summary>
    Public mQ As String
    ''' <summary>
    ''' Main assigns the connection string and opens this connection. Every local query in the
    ''' module runs on it, and only Download_Coupon reopens it when it is found closed.
    ''' </summary>
    Public g_RPSCon As New OleDb.OleDbConnection()
    ''' <summary>
    ''' These commands are created at module initialisation, before Main sets the connection string.
    ''' They hold the connection object, not the string, so they work once Main has opened it.
    ''' </summary>
    Public cmd As OleDbCommand = g_RPSCon.CreateCommand()
    Public cmd2 As OleDbCommand = g_RPSCon.CreateCommand()
    Public cmd3 As OleDbCommand = g_RPSCon.CreateCommand()
    Public g_BillCopies As Integer = 1
    Public rdr As OleDbDataReader
    Public rdr2 As OleDbDataReader
    Public rdr3 As OleDbDataReader
    ''' <summary>
    ''' Default coupon validity, used until ReadStoreData copies store_couponvalidity over it.
    ''' </summary>
    Public g_CouponValidity As Long = 60
    ''' <summary>
    ''' Default limit, replaced by ReadStoreData from store_nonntnsalelimit.
    ''' </summary>
    Public g_NonNtnSaleLimit As Long = 50000
    Public g_AutoPostFbr As Long = 0
    Public g_AutoSetTaxPercent As Long = 0
    Public g_User_Id As UInt16 = 0
    ''' <summary>
    ''' Read once from My.Settings.Lang when the module initialises. Main shows Arabic text only
    ''' when this equals "ar". The log and licence messages elsewhere show English only when it
    ''' equals "eng". A value such as "fr" therefore gets English boxes at startup but the Arabic
    ''' log lines later.
    ''' </summary>
    Public g_Lang As String = My.Settings.Lang
    ''' <summary>
    ''' ReadStoreData sets this from store_priceinctax and uses 0 when that column is null.
    ''' </summary>
    Public g_PriceIncTax As Int16 = 0


    ''' <summary>
    ''' ReadConfig fills the mSF_ button sizes. It converts each value through Int16 before widening
    ''' it to Int64, so a stored size outside -32768 to 32767 throws. That ends the configuration
    ''' load.
    ''' </summary>
    Public mSF_CatBtn_Width As Int64
    Public mSF_CatBtn_Height As Int64
    Public mSF_ItemBtn_Width As Int64
    Public mSF_ItemBtn_Height As Int64
    Public mSF_CurrencyBtn_Width As Int64
    Public mSF_CurrencyBtn_Height As Int64
    Public mSF_DisplayCustAddress As Boolean
    Public mSF_DisplayCustNote As Boolean
    Public mSF_EnableSaleBonusPoints As Boolean
    Public mSF_DisplayCustCreditLimit As Boolean
    Public mSF_PrintSaleInvoice As Boolean
    Public mSF_PreviewSaleInvoice As Boolean
    Public mSF_SelectedTab As Integer
    Public mSF_ShowDiscountColumn As Boolean
    Public mSF_ShowTaxColumn As Boolean
    Public mSF_ShowPackingPanel As Boolean
    Public mSF_ShowTablesPage As Boolean
    Public msf_showitemspage As Boolean
    Public mSF_SerialSystem As Boolean
    ''' <summary>
    ''' Unlike the button sizes, the splitter position is read directly as Int64, so any 64-bit
    ''' value is accepted.
    ''' </summary>
    Public mSF_Splitter As Int64
    Public mSF_Netprinter2 As String
    Public mSF_Netprinter3 As String
    ''' <summary>
    ''' Copy counts start at 1. ReadConfig keeps 1 when the column is null.
    ''' </summary>
    Public mSF_Netprinter2Copies As Integer = 1
    Public mSF_Netprinter3Copies As Integer = 1
    ''' <summary>
    ''' True only when login_userlist equals 1. Any other number gives False.
    ''' </summary>
    Public mLogin_Uerlist As Boolean
    Public mSF_Tab_Instruction As Boolean
    Public mPreviousSaleItem As String
    Public mDisplayGroup As Long
    ''' <summary>
    ''' Download_Store saves one copy of each store's desktop header image into this folder, under a
    ''' store-specific name.
    ''' </summary>
    Public mBarcodePath2 As String = Application.StartupPath & "\barcode\"
    Public g_Itemgroup_ID As Long
    ''' <summary>
    ''' PrintVch puts this in front of the report file name. An empty value gives plain "_cpv.rpt"
    ''' or "_crv.rpt". Nothing in this module assigns it.
    ''' </summary>
    Public g_CmpShortName As String = ""
    Public g_UploadInterval As UInt64 = 0
    Public g_Vet As Boolean = False
    ''' <summary>
    ''' 0 makes ReadConfig use today as the sale date. Any other value keeps the date stored in
    ''' cfg_trndate.
    ''' </summary>
    Public g_OvernightSales As Int16 = 0
    ''' <summary>
    ''' Working sale date, set by ReadConfig from either today or the stored transaction date.
    ''' </summary>
    Public g_SaleDate As Date
    Public g_PrintInvoiceFormat As Int16 = 0
    Public g_BtnItemFontSize As Int16 = 10
    Public g_BtnCatFontSize As Int16 = 10
    ''' <summary>
    ''' GetWebRights fills this with one character per permission flag. GetWebRightsC reads single
    ''' positions from it.
    ''' </summary>
    Public gWebRights As String

    ' Online database
    Public myCon As New MySqlConnection

    Public myCMD As New MySqlCommand
    Public myAdapter As New MySqlDataAdapter
    Public myDS As New DataSet
    Public mA4Printername As String = ""
    ''' <summary>
    ''' Starts as today's date, built as zero-padded year, month and day in yyyyMMdd form.
    ''' GetServerCredentials replaces it with the sixth licence field. Until then, or when the
    ''' licence has fewer than six fields, the expiry equals today.
    ''' </summary>
    Public myLicenseExpiry As String = (Format(Now.Year, "0000") & Format(Now.Month, "00") & (Format(Now.Day, "00")))
    ''' <summary>
    ''' Default server host. GetServerCredentials overwrites it with the first decrypted licence
    ''' field, and ConnectToMySql reads it.
    ''' </summary>
    Public myServer As String = "central-db.example"
    Public myUser As String = "<DB_USER>"
    Public myPass As String = "<DB_PASSWORD>"
    Public myDB As String = "<DB_NAME>"
    ''' <summary>
    ''' Computed once from the default myServer when the module initialises. GetServerCredentials
    ''' rebuilds it from the decrypted server and the fifth licence field. Only a licence with at
    ''' least five fields moves image downloads to the licensed server.
    ''' </summary>
    Public myServerImagePath As String = myServer & "/pos/images/cmplogos/"

    ''' <summary>
    ''' Startup sequence. It checks the licence expiry, loads button font sizes and points g_RPSCon
    ''' at the local database file. It may show the registration dialog, then opens the database and
    ''' loads configuration. Finally it runs the login form as the application's message loop. Only
    ''' a failure to open the local database or an error escaping the login form ends the program
    ''' here. Failures in the licence, font or registration steps are logged or ignored, and startup
    ''' continues.
    ''' </summary>
    Sub Main()
        ' The single-letter and numbered WriteLog markers show how far startup got. The last
        ' marker in the day's log points at the step that failed.
        WriteLog("a")
        Try
            Dim daysLeft As Short = 0
            Dim myCurrentDate As Date = Now.Date
            ' Decrypts the licence file in the startup folder. As a side effect it sets the server
            ' connection globals used by every later upload and download. It returns the expiry
            ' text.
            Dim myExpiryDate As String = GetServerCredentials(Application.StartupPath & "\Accessnet.dll", "file")
            ' ParseExact accepts exactly eight digits in yyyyMMdd form. Anything else throws, is
            ' logged with the GSC prefix, and the expiry check is skipped rather than enforced.
            Dim myExpiringDate As Date = Date.ParseExact((myExpiryDate), "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
            ' DateDiff counts whole days from today to the expiry. An expiry ten days ahead gives
            ' 10, and an expiry already past gives a negative number. The result is stored in a
            ' Short.
            daysLeft = (DateDiff(DateInterval.Day, myCurrentDate, myExpiringDate))
            ' Any count below 30, including zero and negative values, shows the countdown message
            ' here, and startup then continues.
            If daysLeft < 30 Then
                MsgBox(IIf(g_Lang = "ar", " سينتهي الترخيص خلال " & daysLeft.ToString & " أيام", "License will expire in " & daysLeft.ToString & " Days"))
            ElseIf daysLeft = 1 Then
                MsgBox(IIf(g_Lang = "ar", "سينتهي الترخيص خلال يوم واحد", "License will expire in 1 Day"))
            ElseIf daysLeft = 0 Then
                MsgBox(IIf(g_Lang = "ar", "الرخصة انتهت", "License Expired"))
                WriteLog("License expired, exitig...")
                Exit Sub
            End If
        Catch ex As Exception
            ' A decrypt, parse or licence-file failure lands here. Only a log line is written, and
            ' startup goes on with whatever server globals were set before the failure.
            WriteLog("GSC:" & ex.Message)

        End Try

        Try
            ' Font sizes come from user settings. If either conversion fails, both keep the
            ' default of 10 and startup continues.
            g_BtnCatFontSize = CType(My.Settings.BtnCat_FontSize, Int16)
            g_BtnItemFontSize = CType(My.Settings.BtnItem_FontSize, Int16)

        Catch ex As Exception

        End Try


        ' The local database is the file RPOSDLL in the startup folder. Together with locn it
        ' forms the Data Source path.
        Dim fileName As String = "RPOSDLL"
        Dim password As String = ""
        Dim locn As String = Application.StartupPath

        ' The ACE OLE DB 12.0 provider must be installed on the machine for the later Open to
        ' succeed.
        g_ConStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & locn & "\" & fileName & ";"

        ' The string is set before Open. The module-level commands created earlier share this same
        ' connection object, so they see the change.
        g_RPSCon.ConnectionString = g_ConStr
        Try
            ' Takes the tenth character of the stored setting and, when it is an even digit, shows
            ' the registration dialog modally. A setting shorter than ten characters or a
            ' non-digit there throws, and the exception is ignored, so no dialog appears.
            If My.Settings.Item_String.Substring(9, 1) Mod 2 = 0 Then
                frmRegister.ShowDialog()
            End If
        Catch ex As Exception

        End Try


        Try
            g_SystemFiles = Application.StartupPath

        Catch ex As Exception

        End Try


        Try
            WriteLog("1")
            ' Every later local query in the module assumes this connection stays open. The
            ' routines do not reopen it, apart from Download_Coupon.
            g_RPSCon.Open()
            WriteLog("2")
        Catch ex As Exception
            WriteLog(g_RPSCon.ConnectionString)
            ' The connection string is logged first, so the log shows which file path was tried.
            MsgBox("Error connecting to Local Database." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)
            Try
                ' Application.Exit alone only asks the message loops to close. End stops the
                ' process at once, so no later startup step runs with a closed database.
                Application.Exit()
                End

            Catch ex7 As Exception
                frmSplash.Hide()
                MsgBox(ex7.Message)
                Application.Exit()
            End Try
        End Try

        Try
            WriteLog("5")
            ' ReadConfig needs the open connection. It catches and logs its own errors, so a bad
            ' configuration row does not stop the login form from appearing.
            ReadConfig()
            WriteLog("5b")
            ' Application.Run blocks until the login form's message loop ends. Main then returns
            ' and the process exits.
            Application.Run(New LoginForm1)
        Catch ex As Exception
            WriteLog("6: " & ex.Message)
            ' An exception escaping the login form is shown and logged, and End then terminates
            ' the process.
            MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)

            End
        End Try

    End Sub
    ''' <summary>
    ''' Loads the lines of one voucher from the local ledger tables into a DataSet and binds them to
    ''' a Crystal report file chosen by company short name and voucher kind. It then either prints
    ''' the report or opens a preview window. pType "cpv" keeps only debit lines and "crv" only
    ''' credit lines. Any other value leaves the query unset, so the adapter throws and the error is
    ''' shown and logged. pPrint decides between the printer and the viewer.
    ''' </summary>
    Public Sub PrintVch(pVch_Pk As Long, pType As String, pPrint As Boolean)
        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim ds As New DataSet
        Try

            Dim q As String
            If pType = "cpv" Then
                ' The startup folder is inlined as a literal imagepath column, so the report can
                ' find its images without parameters. The left join keeps lines whose account is
                ' missing from the chart, with null code and description. Lines come back in
                ' vchd_id order, and pVch_Pk is a Long, so only digits reach the SQL text.
                q = " SELECT gl.vch_pk, gl.vch_date, gl.vchtype_id, gl.vch_num, gl.vch_remarks, gl.u_loginname, " &
              "  gld.ch_pk, ch.ch_code, ch.ch_desc, gld.gld_desc, gld.gld_dr, gld.gld_cr, '" & Application.StartupPath & "' as imagepath " &
              " FROM (( rps_gl as gl  " &
              "              INNER JOIN rps_gldetail as gld on gl.vch_pk = gld.vch_pk ) " &
              "  	          LEFT OUTER JOIN rps_chartofaccount as ch on gld.ch_pk = ch.ch_pk) " &
              "  WHERE gld.gld_dr > 0 and gl.vch_pk = " & pVch_Pk.ToString & " ORDER BY gld.vchd_id "


            ElseIf pType = "crv" Then
                q = " SELECT gl.vch_pk, gl.vch_date, gl.vchtype_id, gl.vch_num, gl.vch_remarks, gl.u_loginname, " &
                "  gld.ch_pk, ch.ch_code, ch.ch_desc, gld.gld_desc, gld.gld_dr, gld.gld_cr, '" & Application.StartupPath & "' as imagepath " &
                " FROM (( rps_gl as gl  " &
                "              INNER JOIN rps_gldetail as gld on gl.vch_pk = gld.vch_pk ) " &
                "  	          LEFT OUTER JOIN rps_chartofaccount as ch on gld.ch_pk = ch.ch_pk) " &
                "  WHERE gld.gld_cr > 0 and gl.vch_pk = " & pVch_Pk.ToString & " ORDER BY gld.vchd_id "

            End If
            Dim da As New OleDbDataAdapter

            ' The adapter runs on the already-open g_RPSCon. Fill leaves an open connection open,
            ' so later module code can still use it.
            da = New OleDbDataAdapter(q, g_RPSCon)
            da.Fill(ds)

            ' Report path example: short name "ABC" and pType "crv" give the ABC_crv.rpt file in
            ' the g_SystemFiles folder.
            Dim x As String = g_SystemFiles & "\"
            If pType = "cpv" Then
                x = x & g_CmpShortName & "_cpv.rpt"
            ElseIf pType = "crv" Then
                x = x & g_CmpShortName & "_crv.rpt"
            End If

            Try
                WriteLog("printvch-1:" & x)

                ' A load failure is only logged. SetDataSource on the unloaded document then
                ' throws, and the outer Catch reports it to the user.
                rpt.Load(x)
                WriteLog("PrintVch-1b")
            Catch ex As Exception
                WriteLog("PrintVch-1b2")
            End Try
            WriteLog("PrintVch-1e")
            ' Fill creates a single table from the single SELECT, so Tables(0) holds every voucher
            ' line.
            rpt.SetDataSource(ds.Tables(0))


            Try

            Catch ex As Exception

            End Try
            rpt.Refresh()

            ' pPrint prints the voucher on the default printer; otherwise it is previewed.
            If pPrint Then
                ' Prints one uncollated copy. Passing 0 for both start and end page is the Crystal
                ' convention for printing the whole report. The method then returns without
                ' creating a viewer.
                rpt.PrintToPrinter(1, False, 0, 0)
                ds.Dispose()
                Exit Sub
            End If
            ' The preview form is shown modelessly. The viewer keeps a reference to rpt, which is
            ' why the report document is not disposed here.
            Dim f As New frmViewReport
            Dim blnFit As Boolean = True
            f.CrystalReportViewer.ReportSource = rpt
            Try
                f.Top = 0
                ' Stretches the preview to the primary screen's working area from the top edge. A
                ' failure here only leaves the default size.
                f.Height = Screen.PrimaryScreen.WorkingArea.Height
            Catch ex As Exception

            End Try


            f.Show()

            ds.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            WriteLog("printvchX-" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a new connection to the central MySQL server from myServer, myUser, myPass and myDB,
    ''' closing the previous one first. It raises the server's write and read timeouts for long
    ''' transfers. Returns True when the connection is open. A MySqlException is logged and gives
    ''' False, while other exception types reach the caller. Each call replaces myCon, so a caller
    ''' must not keep a reader open on the old connection across a call.
    ''' </summary>
    Public Function ConnectToMySql() As Boolean
        Try
            ' pooling=false makes Close really end the server session and Open start a new one.
            ' connection timeout is in seconds.
            Dim myConString As String = String.Format("server={0};user id={1}; password={2}; database={3};CharSet=utf8; pooling=false;SslMode=None;connection timeout=100000",
                                                      myServer, myUser, myPass, myDB)
            ' The old connection is closed before being replaced, so its session is not left
            ' running on the server.
            If myCon IsNot Nothing Then myCon.Close()
            myCon = New MySqlConnection(myConString)
            'Open connection to MySql server
            myCon.Open()
            'command to set timeout value to 99999 seconds
            Using lcmdquery As MySqlCommand = New MySqlCommand("set net_write_timeout=99999;", myCon)
                ' The timeouts are session settings. They apply only to this connection and are
                ' set again on every reconnect. One command is reused for both statements.
                lcmdquery.ExecuteNonQuery()
                lcmdquery.CommandText = "set net_read_timeout=99999;"
                lcmdquery.ExecuteNonQuery()
            End Using
            WriteLog("Connected to server ")
            Return True
        Catch ex As MySqlException
            WriteLog("! Error connecting to server " & ex.Message)
            Return False

        End Try
    End Function
    ''' <summary>
    ''' Rebuilds gWebRights by joining u_flag1 to u_flag30 of the local user whose login equals
    ''' g_User_LoginName, in flag order, so character n belongs to flag n. If several rows match,
    ''' the last one read wins. If none matches, gWebRights keeps its previous value. A null flag
    ''' becomes an empty string and shifts every later flag one position to the left.
    ''' </summary>
    Public Sub GetWebRights()
        Using lcmdquery As OleDbCommand = New OleDbCommand("select * from acs_users where u_loginName =  @u_loginname", g_RPSCon)
            ' OLE DB binds parameters by position, so the name only documents the single marker.
            ' Nothing is replaced with an empty string, which matches no login.
            lcmdquery.Parameters.AddWithValue("@u_loginname", If(g_User_LoginName, ""))
            Using lQFound = lcmdquery.ExecuteReader
                While lQFound.Read
                    gWebRights = lQFound("u_flag1").ToString & lQFound("u_flag2").ToString & lQFound("u_flag3").ToString & lQFound("u_flag4").ToString & lQFound("u_flag5").ToString & lQFound("u_flag6").ToString & lQFound("u_flag7").ToString & lQFound("u_flag8").ToString & lQFound("u_flag9").ToString & lQFound("u_flag10").ToString & lQFound("u_flag11").ToString & lQFound("u_flag12").ToString & lQFound("u_flag13").ToString & lQFound("u_flag14").ToString & lQFound("u_flag15").ToString & lQFound("u_flag16").ToString & lQFound("u_flag17").ToString & lQFound("u_flag18").ToString & lQFound("u_flag19").ToString & lQFound("u_flag20").ToString & lQFound("u_flag21").ToString & lQFound("u_flag22").ToString & lQFound("u_flag23").ToString & lQFound("u_flag24").ToString & lQFound("u_flag25").ToString & lQFound("u_flag26").ToString & lQFound("u_flag27").ToString & lQFound("u_flag28").ToString & lQFound("u_flag29").ToString & lQFound("u_flag30").ToString
                End While
            End Using
        End Using

    End Sub
    ''' <summary>
    ''' Returns flag number pPosition, counting from 1. With "101", position 2 reads Substring(1, 1)
    ''' = "0" and converts to 0. A non-digit character, a position past the end, or gWebRights still
    ''' Nothing makes the call throw, and there is no Try here to catch it.
    ''' </summary>
    Public Function GetWebRightsC(pPosition As Short) As Short
        Return gWebRights.Substring(pPosition - 1, 1)
    End Function
    ''' <summary>
    ''' Loads display and behaviour settings from rps_Config into the mSF_ fields and related
    ''' globals, then fixes the working sale date. Each row read overwrites the previous values, so
    ''' only the last row of the table counts. When overnight sales are on, the stored transaction
    ''' date becomes g_SaleDate. When that date is null, today is used and written back. Any error
    ''' stops the load at the failing field and is only logged, so fields after it keep their
    ''' earlier values.
    ''' </summary>
    Public Sub ReadConfig()
        ' Set to 1 when cfg_trndate is null. It drives both the fallback to today and the
        ' write-back after the reader closes.
        Dim tmpDate As Short = 0
        ' Column order matters: g_TableSystem reads ordinal 12, which is cnf_TableSystem in this
        ' list. Adding a column before it would make that line read a different setting.
        mQ = "Select SF_CatBtn_Width, SF_CatBtn_Height, SF_ItemBtn_Width, SF_ItemBtn_Height, " &
            " SF_CurrencyBtn_Width, SF_CurrencyBtn_Height,  " &
            " SF_DisplayCustAddress, SF_DisplayCustNote, SF_EnableSaleBonusPoints, SF_DisplayCustCreditLimit, " &
            " SF_PrintSaleInvoice, SF_PreviewSaleInvoice, cnf_TableSystem , SF_ShowDiscountColumn, sf_showpackingpanel, " &
            " sf_showitemspage, sf_SerialSystem, sf_splitter, sf_Netprinter2, sf_Netprinter3, login_Userlist, " &
            " sf_printer2copies, sf_printer3copies , sf_showTaxColumn, cfg_trndate, sale_overnight " &
            " from rps_Config"

        WriteLog("RC1")
        Try
            Using Cmd3 As OleDbCommand = New OleDbCommand(mQ, g_RPSCon)
                Using SR3 As OleDbDataReader = Cmd3.ExecuteReader
                    While SR3.Read
                        ' Each size is converted through Int16 before being widened into the Int64
                        ' field. A stored value above 32767 throws and ends the load here.
                        mSF_CatBtn_Width = CType(SR3("SF_CatBtn_Width"), Int16)
                        mSF_CatBtn_Height = CType(SR3("SF_CatBtn_Height"), Int16)
                        mSF_ItemBtn_Width = CType(SR3("SF_ItemBtn_Width"), Int16)
                        mSF_ItemBtn_Height = CType(SR3("SF_ItemBtn_Height"), Int16)
                        mSF_CurrencyBtn_Width = CType(SR3("SF_CurrencyBtn_Width"), Int16)
                        mSF_CurrencyBtn_Height = CType(SR3("SF_CurrencyBtn_Height"), Int16)
                        mSF_ShowDiscountColumn = CType(SR3("SF_ShowDiscountColumn"), Boolean)
                        mSF_ShowTaxColumn = CType(SR3("sf_showTaxColumn"), Boolean)
                        mSF_DisplayCustAddress = CType(SR3("SF_DisplayCustAddress"), Boolean)
                        mSF_DisplayCustNote = CType(SR3("SF_DisplayCustNote"), Boolean)
                        mSF_EnableSaleBonusPoints = CType(SR3("SF_EnableSaleBonusPoints"), Boolean)
                        mSF_DisplayCustCreditLimit = CType(SR3("SF_DisplayCustCreditLimit"), Boolean)
                        mSF_PrintSaleInvoice = CType(SR3("SF_PrintSaleInvoice"), Boolean)
                        mSF_PreviewSaleInvoice = CType(SR3("SF_PreviewSaleInvoice"), Boolean)
                        mSF_ShowPackingPanel = CType(SR3("sf_showpackingpanel"), Boolean)
                        mSF_ShowTablesPage = CType(SR3("cnf_TableSystem"), Boolean)
                        msf_showitemspage = CType(SR3("sf_showitemspage"), Boolean)
                        mSF_SerialSystem = CType(SR3("sf_SerialSystem"), Boolean)
                        mSF_Splitter = CType(SR3("sf_Splitter"), Int64)
                        ' Null printer names become empty strings and null copy counts become 1,
                        ' so the printing code always gets a usable value.
                        mSF_Netprinter2 = CType(IIf(IsDBNull(SR3("sf_Netprinter2")), "", SR3("sf_Netprinter2")), String)
                        mSF_Netprinter3 = CType(IIf(IsDBNull(SR3("sf_Netprinter3")), "", SR3("sf_Netprinter3")), String)
                        mSF_Netprinter2Copies = CType(IIf(IsDBNull(SR3("sf_printer2copies")), "1", SR3("sf_printer2copies")), Integer)
                        mSF_Netprinter3Copies = CType(IIf(IsDBNull(SR3("sf_printer3copies")), "1", SR3("sf_printer3copies")), Integer)
                        ' A null login_userlist makes this comparison throw. That ends the load
                        ' and skips the sale-date logic below.
                        mLogin_Uerlist = CType(IIf(SR3("login_userlist") = 1, True, False), Boolean)
                        ' Ordinal 12 is the same cnf_TableSystem column that mSF_ShowTablesPage
                        ' reads by name. Only this read guards against a null value.
                        g_TableSystem = CType(IIf(IsDBNull(SR3(12)), False, SR3(12)), Boolean)
                        g_OvernightSales = CType(IIf(IsDBNull(SR3("sale_overnight")), 0, SR3("sale_overnight")), Int16)
                        If IsDBNull(SR3("cfg_trndate")) Then tmpDate = 1
                        ' With sale_overnight 0, the sale date is today whatever is stored. With
                        ' sale_overnight 1 and cfg_trndate holding the previous day, sales keep
                        ' that earlier date until the stored date is changed.
                        If g_OvernightSales = 0 Then
                            g_SaleDate = Now.Date
                        Else
                            If tmpDate = 1 Then
                                g_SaleDate = Now.Date
                            Else
                                g_SaleDate = CType(SR3("cfg_trndate"), Date)
                            End If
                        End If
                    End While
                End Using
                ' Runs after the reader has closed, because the command cannot execute again while
                ' its reader is open. The update writes today into cfg_trndate on every row. A
                ' null date is therefore filled once, and later starts read the stored value.
                If tmpDate = 1 Then
                    Cmd3.CommandText = "update rps_config set cfg_trndate = @cfg_trndate"
                    Cmd3.Parameters.AddWithValue("@cfg_trndate", Now.Date)
                    Cmd3.ExecuteNonQuery()
                End If
            End Using
        Catch ex As Exception
            WriteLog("RC2: " & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Appends one timestamped line to a daily file in the Log folder under the startup path. The
    ''' file name joins year, month and day without zero padding, so March 2 gives "-3-2-". It then
    ''' adds the number of running processes named rpos, so a second running copy writes to a file
    ''' ending "_2.log". Any failure, including a missing Log folder, is swallowed so that logging
    ''' never interrupts the caller.
    ''' </summary>
    Public Sub WriteLog(ByVal strMessage As String)
        Try

            Dim logfilename As String = Application.StartupPath & "\Log\" & Now.Year.ToString & "-" & Now.Month.ToString & "-" & Now.Day.ToString & "-" & "RPOS_" & Process.GetProcessesByName("rpos").Count.ToString & ".log"
            ' The writer is opened in append mode and closed for every line. No handle stays open
            ' between calls, and a file that does not exist yet is created.
            Dim fs As IO.StreamWriter = New IO.StreamWriter(logfilename, True)
            fs.WriteLine(Now.ToString & "   " & strMessage)
            fs.Close()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Pushes local ledger lines that have not been uploaded to the server. Rows come from
    ''' rps_gl_n2_vu in vch_date order. A header row is created in a_gl whenever the vch_pk changes,
    ''' and each line goes into a_gld under that header's identity. After a line is sent, its local
    ''' detail row is flagged as uploaded, so it is not sent again. An error on one line is logged,
    ''' the line stays unflagged for the next run, and the loop moves on.
    ''' </summary>
    Public Sub Upload_Vch()
        Try
            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Upload_vch")
            ' isnull treats a missing flag as not uploaded. Rows are ordered only by date, not by
            ' voucher key.
            mQ = " select * from rps_gl_n2_vu where isnull(gld_uploaded, 0) = 0 order by vch_date "
            Using Cmd As OleDbCommand = New OleDbCommand(mQ, g_RPSCon)
                Using rdr As OleDbDataReader = Cmd.ExecuteReader()
                If Not rdr.HasRows Then
                    WriteLog("No vouchers to upload")
                    WriteLog(mQ)
                Else
                    Dim vConnected As Boolean = True
                    ' Reuses the server connection when it is already open. Otherwise it
                    ' reconnects, and nothing is uploaded if that fails.
                    If Not myCon.State = ConnectionState.Open Then
                        vConnected = ConnectToMySql()
                    End If
                    If Not vConnected Then
                        If g_Lang = "eng" Then WriteLog("Server connection could not be estabilished") Else WriteLog("تعذر تأسيس اتصال الخادم")
                    Else
                        ' The trailing select @@identity makes ExecuteScalar return the new header
                        ' id from the same round trip as the insert.
                        Dim iQuery As String = " INSERT INTO a_gl  (cmp_id, vch_date, vch_num, vt_id, wh_id  )" &
           " VALUES({0}, '{1}', {2}, '{3}', {4}); select @@identity;"

                        Dim iQuery2 As String = "insert into a_gld (cmp_id, vch_id, ch_code, gld_desc, gld_dr, gld_cr, wh_id)" &
            " values ({0}, {1}, '{2}', '{3}', {4}, {5}, {6}) "

                        ' current_vch remembers which local voucher the last header belongs to. A
                        ' new header is made each time vch_pk differs from the previous row, so
                        ' the lines of one voucher must arrive one after another to share a
                        ' header.
                        Dim current_vch As Integer = 0
                        Dim vch_id As Integer = 0
                        Dim Counter As Integer = 0
                        While rdr.Read
                            Try

                                Using Cmd2 As New MySqlCommand
                                    If current_vch <> rdr("vch_pk") Then
                                        Dim vchnum As Integer

                                        ' Next voucher number for this type and company is the
                                        ' highest existing number plus one, so a maximum of 57
                                        ' gives 58. An aggregate always returns one row, so a type
                                        ' with no vouchers yet arrives as a null and starts at 1.
                                        ' The type is upper-cased before matching.
                                        Using Cmd4 As New MySqlCommand("select max(vch_num) from a_gl where vt_id = '" & UCase(rdr("vchtype_id")) & "' and cmp_id = " & g_Cmp_ID.ToString, myCon)
                                            Dim rdr4 As MySqlDataReader = Cmd4.ExecuteReader
                                            rdr4.Read()
                                            If rdr4.HasRows Then
                                                If IsDBNull(rdr4(0)) Then
                                                    vchnum = 1
                                                Else
                                                    vchnum = rdr4(0) + 1
                                                End If
                                            Else
                                                vchnum = 1
                                            End If
                                            rdr4.Close()

                                        End Using

                                        Cmd2.Connection = myCon
                                        ' The date goes to MySQL as yyyy-MM-dd text inside quotes,
                                        ' which does not depend on the machine's regional
                                        ' settings.
                                        Dim vchdate As Date = rdr("vch_date")
                                        Cmd2.CommandText = String.Format(iQuery, g_Cmp_ID, vchdate.ToString("yyyy-MM-dd"), vchnum, rdr("vchtype_id"), g_Store_ID)
                                        WriteLog("AAAAAAAA       " & Cmd2.CommandText)
                                        vch_id = Cmd2.ExecuteScalar
                                        ' Set only after the header insert succeeds. If the header
                                        ' fails, the next line of the same voucher tries to create
                                        ' the header again.
                                        current_vch = rdr("vch_pk")
                                    End If
                                    Cmd2.Connection = myCon
                                    ' Account code and description go inside quotes. The amounts,
                                    ' company and store ids go in unquoted.
                                    Cmd2.CommandText = String.Format(iQuery2, g_Cmp_ID, vch_id, rdr("ch_code"), rdr("gld_desc"), rdr("gld_dr"), rdr("gld_cr"), g_Store_ID)
                                    WriteLog("BBBBBBBBB          " & Cmd2.CommandText)
                                    Cmd2.ExecuteNonQuery()

                                End Using

                                ' Flags the line with an upload timestamp. It sits in the same Try
                                ' after the server insert, so it runs only when that insert
                                ' succeeded.
                                Using cmd3 As New OleDbCommand("update rps_gldetail set gld_uploaded = 1, gld_uploadedat=getdate() where vchd_id = " & rdr("vchd_id"), g_RPSCon)
                                    cmd3.ExecuteNonQuery()
                                End Using

                            Catch ex As Exception
                                WriteLog(" Upload_VCH.  1 " & ex.Message)
                            End Try
                            ' Counts every row attempted, including failed ones, so the logged
                            ' total can be higher than the number actually uploaded.
                            Counter += 1
                        End While
                        WriteLog(Counter.ToString & " Records uploaded")
                    End If
                End If
                rdr.Close()
                End Using
            End Using
            WriteLog("Exiting Upload_VCH gracefully")
        Catch ex As Exception
            WriteLog("! Exiting Upload_VCH.   " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the whole text of rpos.sql in the startup folder as a single command on the local
    ''' database. Whether several statements in one file succeed depends on the provider. Any error,
    ''' including a missing file, is swallowed without a log line.
    ''' </summary>
    Public Sub ExecuteSQLFile()
        Try
            Dim mysql As String = Application.StartupPath & "\rpos.sql"
            Dim objReader As New StreamReader(mysql)
            Using lcmdquery As OleDbCommand = New OleDbCommand(objReader.ReadToEnd, g_RPSCon)
                lcmdquery.ExecuteNonQuery()
            End Using
            objReader.Close()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Replaces the local rps_saleman list with the current store's salesmen from the server. The
    ''' local table is emptied only when the server returns rows, so an empty answer keeps the old
    ''' list. Each row is inserted separately, and a failed insert is logged and skipped.
    ''' </summary>
    Public Sub Download_Saleman()
        Try
            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Download_Saleman.   ")

            ' Makes a fresh server connection on every call, through ConnectToMySql.
            If ConnectToMySql() Then
                Dim q As String = " select sm_id as sm_id, sm_name as sm_name, wh_id  from  i_saleman   where wh_id = " & g_Store_ID.ToString
                Using Cmd As MySqlCommand = New MySqlCommand(q, myCon)
                    Dim rdr As MySqlDataReader = Cmd.ExecuteReader
                    If Not rdr.HasRows Then
                        WriteLog(" Download_Saleman.  No data.")
                    Else
                        Using cmd2 As OleDbCommand = New OleDbCommand
                            cmd2.Connection = g_RPSCon
                            cmd2.CommandText = "delete from rps_saleman"
                            cmd2.ExecuteNonQuery()

                            Dim iQuery As String =
                              "INSERT INTO rps_Saleman (sm_ID, sm_Name, wh_id   ) " &
                              " VALUES(@sm_id, @sm_name, @wh_id) "

                            While rdr.Read
                                Try
                                    cmd2.Connection = g_RPSCon
                                    cmd2.CommandText = iQuery
                                    ' One command is reused for every row, so its parameters are
                                    ' cleared first. The three values are added in the marker
                                    ' order because OLE DB binds by position.
                                    cmd2.Parameters.Clear()
                                    cmd2.Parameters.AddWithValue("@sm_id", rdr("sm_id"))
                                    cmd2.Parameters.AddWithValue("@sm_name", rdr("sm_name").ToString)
                                    cmd2.Parameters.AddWithValue("@wh_id", rdr("wh_id"))
                                    Dim RC As Integer = cmd2.ExecuteNonQuery()
                                Catch ex As Exception
                                    WriteLog("! Download_Saleman.  1 " & ex.Message)
                                End Try
                            End While
                        End Using
                    End If
                    rdr.Close()
                End Using
            End If
            WriteLog("Exiting Download_Saleman gracefully")
        Catch ex As Exception
            WriteLog("! Exiting Download_Saleman   " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a minimal local customer and returns its new local key. The name fills both name
    ''' columns and the number fills both mobile columns, with type 'cust', ch_id 0 and both sync
    ''' flags 0. ch_uploaded = 0 is what makes Upload_Cust send the row later. On any failure,
    ''' including a Nothing argument, it returns 0, the default of yCustId.
    ''' </summary>
    Public Function SaveCustBasic(ByVal pName As String, ByVal pCell As String) As ULong
        Dim yCustId As ULong
        Try
            mQ = " insert into rps_chartofaccount (ch_id,  ch_desc, ch_desc_ar, ch_mobile, " &
             " ch_mobile_ar, ch_type2, ch_uploaded, ch_downloaded)" &
                  " values (0, @ch_desc, @ch_desc_ar, @ch_mobile, @ch_mobile_ar, 'cust', 0, 0)"
            Using Cmd As OleDbCommand = New OleDbCommand(mQ, g_RPSCon)
                Cmd.Parameters.AddWithValue("@ch_desc", pName.ToString)
                Cmd.Parameters.AddWithValue("@ch_desc_ar", pName.ToString)
                Cmd.Parameters.AddWithValue("@ch_mobile", pCell.ToString)
                Cmd.Parameters.AddWithValue("@ch_mobile_ar", pCell.ToString)
                Cmd.ExecuteNonQuery()
                Cmd.Parameters.Clear()
                ' @@identity is read on the same connection straight after the insert, so it
                ' returns this row's key. Another insert on g_RPSCon in between would change the
                ' value.
                Cmd.CommandText = "select @@identity"
                yCustId = Cmd.ExecuteScalar

            End Using
            Return yCustId
        Catch ex As Exception
            Return yCustId
        End Try
    End Function
    ''' <summary>
    ''' Refreshes the downloaded part of the local chart of accounts. It takes the current company's
    ''' server accounts whose ch_type_form is 'e' or 's', or whose code starts with 01-01-001. Only
    ''' rows flagged ch_downloaded = 1 are deleted first, so accounts created locally with the flag
    ''' at 0, such as customers from SaveCustBasic, survive. An empty server result leaves the local
    ''' chart untouched.
    ''' </summary>
    Public Sub Download_COA()
        Try
            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Download_COA")
            If ConnectToMySql() Then
                mQ = " select  ch_id,  ch_code,  ch_desc, ch_type_form from  a_chart  " &
                    "  where cmp_id = @cmp_id and  (( ch_type_form = 'e') or (ch_type_form='s') or (ch_code like '01-01-001%' ))"
                Using Cmd As MySqlCommand = New MySqlCommand(mQ, myCon)
                    Cmd.Parameters.AddWithValue("@cmp_id", g_Cmp_ID)

                    Dim rdr As MySqlDataReader = Cmd.ExecuteReader
                    If Not rdr.HasRows Then
                        WriteLog(" Download_COA.  No data ")
                    Else
                        Using Cmd2 As OleDbCommand = New OleDbCommand
                            Cmd2.Connection = g_RPSCon
                            ' isnull counts a null flag as 0, so rows with no flag are treated as
                            ' local and kept.
                            Cmd2.CommandText = "delete from rps_ChartOfAccount where isnull(ch_downloaded, 0) = 1"
                            Cmd2.ExecuteNonQuery()
                        End Using
                        ' Inserted rows carry ch_downloaded = 1, which marks them for deletion and
                        ' replacement on the next run.
                        Dim iQuery As String =
                              "INSERT INTO rps_ChartOfAccount (ch_id, ch_code, ch_desc, ch_downloaded) " &
                              "VALUES(@ch_id, @ch_code, @ch_desc, 1  ) "
                        While rdr.Read
                            Try
                                Using Cmd2 As OleDbCommand = New OleDbCommand
                                    Cmd2.Connection = g_RPSCon
                                    Cmd2.CommandText = iQuery
                                    Cmd2.Parameters.AddWithValue("@ch_id", rdr("ch_id"))
                                    Cmd2.Parameters.AddWithValue("@ch_code", rdr("ch_code").ToString)
                                    Cmd2.Parameters.AddWithValue("@ch_desc", rdr("ch_desc").ToString)
                                    Dim RC As Integer = Cmd2.ExecuteNonQuery()
                                End Using
                            Catch ex As Exception
                                WriteLog("! Download_COA. 1  " & ex.Message)
                            End Try
                        End While
                    End If
                    rdr.Close()
                End Using

            End If
            WriteLog("Exiting Download_COA gracefully")
        Catch ex As Exception
            WriteLog("! Exiting Download_COA.   " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sends unsent sale lines to the server, then removes cancelled invoices there. It reads lines
    ''' of sales with status S or SR and a nonzero payment total, in saled_id order. At the first
    ''' line of each sale it writes a header to i_sale for status S, or to i_rsale otherwise,
    ''' replacing any header with the same invoice number. Every line goes to the matching detail
    ''' table under the new header id. A line sent successfully is flagged locally. DeleteCanceld
    ''' runs afterwards even if the upload failed.
    ''' </summary>
    Public Sub Upload_Sale()
        Try
            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Upload_sale")
            ' CONVERT style 102 formats the dates as yyyy.mm.dd text. The payment filter leaves
            ' out sales with nothing paid in cash, card or voucher. Rows are ordered by saled_id,
            ' so the lines of one sale must have consecutive ids to share one header.
            mQ = " select s.sale_id, sd.saled_id, s.sale_num as invoicenum, " &
                  " convert(varchar, [Sale_Date], 102) as sale_date, " &
                  " convert(varchar, sale_datetime, 102) as sale_datetime, " &
                  " s.store_id as wh_id, s.sale_discount100 as discountrate, " &
                  "  s.sale_discountamt as discountamount, s.cust_id, s.cmp_id, s.sm_id, s.sale_rcvdamt as receivedamount, " &
                  " s.sale_paidcash, s.sale_paidcard, s.sale_paidvoucher, " &
                  " sd.item_id, i.item_code, sd.saled_qty, sd.saled_rate, " &
                  " sd.saled_finalvalue, sd.saled_discountamt, sd.promo_id, " &
                  " st.cust_account, sd.serialnum,  " &
                  " s.sale_status         from rps_sale as s inner join rps_saleDetail as sd " &
                  " on s.Sale_ID = sd.Sale_ID " &
                  " inner join rps_item as i on sd.item_id = i.item_id " &
                  " inner join rps_store as st on st.store_id = s.store_id " &
                  " where isnull(sd.SALEd_Uploaded, 0) = 0 " &
                  " and s.sale_status In ( 'S', 'SR') " &
                  " and ((s.sale_paidcash + s.sale_paidcard + s.sale_paidvoucher) > 0) " &
                  " order by sd.saled_id "

            Using Cmd As OleDbCommand = New OleDbCommand(mQ, g_RPSCon)
                Using rdr As OleDbDataReader = Cmd.ExecuteReader()
                If Not rdr.HasRows Then
                    WriteLog(" Upload_Sale.   No data")
                    WriteLog(mQ)
                Else
                    Dim vConnected As Boolean = True
                    If Not myCon.State = ConnectionState.Open Then
                        vConnected = ConnectToMySql()
                    End If
                    If Not vConnected Then
                        If g_Lang = "eng" Then WriteLog("Server connection could not be estabilished") Else WriteLog("تعذر تأسيس اتصال الخادم")
                    Else
                        ' Placeholders {13} and {15} both hold the header table name and {14} the
                        ' invoice number. The delete before the insert keeps one header per
                        ' invoice number in that table when a sale is sent again. The trailing
                        ' select returns the new header id.
                        Dim iQuery As String =
                                           "delete from {15} where invoicenum='{14}'; " &
                                           "INSERT INTO  {13}  (ch_code, saledate, saledatetime, sm_id, wh_id, cmp_id, " &
                                           " discoutrate, discountamount,  invoicenum, salenum, p_cash, p_ccard, p_coupen )" &
                                           " VALUES('{0}', '{1}',  '{2}',  {3},   {4},  {5},  {6}, {7}, '{8}', {9}, {10}, '{11}', {12}" &
                                           "  ); select @@identity;"

                        Dim iQuery2 As String = "insert into {10} (trn, it_id, item_id, qty, " &
                          " rate,  value, cmp_id, promo_id, saled_discountamt, serialno) " &
                         "values ({0}, {1}, '{2}', {3}, {4}, {5}, {6}, {7}, {8}, '{9}') "

                        ' The two table names are chosen at the first line of each sale. Later
                        ' lines of the same sale reuse them.
                        Dim current_sale As Integer = 0
                        Dim sale_id As Integer = 0
                        Dim Counter As Integer = 0
                        Dim strIntoTable As String
                        Dim strIntoDetailTable As String
                        While rdr.Read
                            Try

                                Using Cmd2 As New MySqlCommand
                                    Dim vQuery As String
                                    If current_sale <> rdr("Sale_ID") Then
                                        ' Status "S" sends the sale to i_sale and i_saled. Any
                                        ' other status, which here means "SR", sends it to i_rsale
                                        ' and i_rsaled.
                                        strIntoTable = IIf(rdr("Sale_Status") = "S", "i_sale", "i_rsale")
                                        strIntoDetailTable = IIf(rdr("Sale_Status") = "S", "i_saled", "i_rsaled")
                                        Dim vchnum As Integer
                                        ' Next sale number is the highest salenum for this company
                                        ' in the chosen table plus one. A null maximum for the
                                        ' first sale gives 1.
                                        Using Cmd4 As New MySqlCommand(String.Format("select max(salenum) from {0} where cmp_id = ", strIntoTable) & rdr("cmp_id").ToString, myCon)
                                            Dim rdr4 As MySqlDataReader = Cmd4.ExecuteReader
                                            rdr4.Read()
                                            If rdr4.HasRows Then
                                                If IsDBNull(rdr4(0)) Then
                                                    vchnum = 1
                                                Else
                                                    vchnum = rdr4(0) + 1
                                                End If
                                            Else
                                                vchnum = 1
                                            End If
                                            rdr4.Close()

                                        End Using

                                        vQuery = String.Format(iQuery, rdr("cust_account"), rdr("sale_date"), rdr("sale_datetime"),
                                                               rdr("sm_id"), rdr("wh_id"), rdr("cmp_id"), rdr("discountrate"), rdr("discountamount"),
                                                               rdr("invoicenum"),
                                                               vchnum, rdr("sale_paidcash"), rdr("sale_paidcard"), rdr("sale_paidvoucher"), strIntoTable, rdr("invoicenum"), strIntoTable)
                                        WriteLog("Q1      " & vQuery)
                                        Cmd2.Connection = myCon
                                        Cmd2.CommandText = vQuery
                                        ' The identity returned by the header insert links every
                                        ' following detail line of this sale.
                                        sale_id = Cmd2.ExecuteScalar
                                        current_sale = rdr("Sale_ID")
                                    End If
                                    ' The detail rows take cmp_id from g_Cmp_ID, while the header
                                    ' took the cmp_id stored on the local sale.
                                    vQuery = String.Format(iQuery2, sale_id, rdr("item_id"), rdr("item_code"), rdr("saled_qty"),
                                                           rdr("saled_rate"), rdr("saled_finalvalue"), g_Cmp_ID, rdr("promo_id"), rdr("saled_discountamt"), rdr("serialnum"), strIntoDetailTable)
                                    WriteLog("Q2      " & vQuery)
                                    Cmd2.Connection = myCon
                                    Cmd2.CommandText = vQuery
                                    Cmd2.ExecuteNonQuery()
                                End Using
                                ' Flagged only after the server insert succeeded, because both
                                ' steps share one Try. A failed line stays unflagged and is sent
                                ' again on the next run.
                                Using cmd3 As New OleDbCommand("update rps_saledetail set saled_uploaded = 1, saled_uploadedat=getdate() where saled_id = " & rdr("saled_id"), g_RPSCon)
                                    cmd3.ExecuteNonQuery()
                                End Using

                            Catch ex As Exception
                                WriteLog(" Upload_Sale.  1x " & ex.Message)
                            End Try
                            Counter += 1
                        End While
                        WriteLog(Counter.ToString & " Records uploaded")
                    End If
                End If
                rdr.Close()
                End Using
            End Using
            WriteLog("Exiting Upload_sale gracefully")
        Catch ex As Exception
            WriteLog("! Exiting Upload_Sale.   " & ex.Message)
        End Try
        ' Sits outside the Try, so cancelled invoices are processed even when the upload itself
        ' failed.
        DeleteCanceld()
    End Sub
    ''' <summary>
    ''' For every local sale with status 'C', deletes the server's i_sale header that has the same
    ''' invoice number, together with its i_saled lines. The lines are deleted first because they
    ''' are found through the header's trn. It handles all cancelled sales on every call, not only
    ''' new ones. It uses myCon as it is, so it depends on the connection opened by the upload
    ''' before it. The first failure stops the loop and is logged with the SQL that failed.
    ''' </summary>
    Public Sub DeleteCanceld()
        WriteLog("Entering DeleteCanceled...")
        Dim q As String = ""
        Try
            Dim selQ As String = "select sale_id, sale_num, sale_numn, sale_status from rps_sale where sale_status = 'C'"
            Using cmd As OleDbCommand = New OleDbCommand(selQ, g_RPSCon)
                Using Rdr As OleDbDataReader = cmd.ExecuteReader
                    If Rdr.HasRows Then
                        While Rdr.Read
                            ' Two statements in one command. The subquery collects the trn of
                            ' every header carrying that invoice number, and only the i_sale
                            ' tables are touched.
                            q = "delete from i_saled where trn in (select trn from i_sale where invoicenum = '" & Rdr("sale_num") & "'); delete from i_sale where invoicenum = '" & Rdr("sale_num") & "'"
                            Using cmd2 As MySqlCommand = New MySqlCommand(q, myCon)
                                cmd2.ExecuteNonQuery()
                            End Using

                        End While
                    End If
                End Using
            End Using
            WriteLog("Exiting DeleteCanceled...")
        Catch ex As Exception
            WriteLog("! Deletecanceled    " & ex.Message & "          " & q)
        End Try
    End Sub
    ''' <summary>
    ''' Uploads only unsent lines of sale returns, status 'SR', to i_rsale and i_rsaled. It uses the
    ''' same per-sale grouping, numbering and local flagging as Upload_Sale. Unlike Upload_Sale, it
    ''' has no payment filter and no delete before insert, and it sends the sale date for both
    ''' saledate and saledatetime. Upload_Sale also sends paid SR lines, and a line flagged by
    ''' either routine is skipped by the other. Its log lines reuse the Upload_sale labels.
    ''' </summary>
    Public Sub Upload_SaleReturn()
        Try
            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Upload_sale")
            mQ = " select s.sale_id, sd.saled_id, s.sale_num as invoicenum, " &
                  " convert(varchar, [Sale_Date], 102) as sale_date, " &
                  " s.store_id as wh_id, s.sale_discount100 as discountrate, " &
                  "  s.sale_discountamt as discountamount, s.cust_id, s.cmp_id, s.sm_id, s.sale_rcvdamt as receivedamount, " &
                  " s.sale_paidcash, s.sale_paidcard, s.sale_paidvoucher, " &
                  " sd.item_id, i.item_code, sd.saled_qty, sd.saled_rate," &
                  " sd.saled_finalvalue, sd.saled_discountamt, sd.promo_id, " &
                  " st.cust_account, sd.serialnum           " &
                  " from rps_sale as s inner join rps_saleDetail as sd " &
                  " on s.Sale_ID = sd.Sale_ID " &
                  " inner join rps_item as i on sd.item_id = i.item_id " &
                  " inner join rps_store as st on st.store_id = s.store_id " &
                  " where isnull(sd.SALEd_Uploaded, 0) = 0" &
                  " and s.sale_status = 'SR'" &
                  " order by sd.saled_id "

            Using Cmd As OleDbCommand = New OleDbCommand(mQ, g_RPSCon)
                Using rdr As OleDbDataReader = Cmd.ExecuteReader()
                If Not rdr.HasRows Then
                    WriteLog(" Upload_Sale.   No data")
                    WriteLog(mQ)
                Else
                    Dim vConnected As Boolean = True
                    If Not myCon.State = ConnectionState.Open Then
                        vConnected = ConnectToMySql()
                    End If
                    If Not vConnected Then
                        If g_Lang = "eng" Then WriteLog("Server connection could not be estabilished") Else WriteLog("تعذر تأسيس اتصال الخادم")
                    Else
                        Dim iQuery As String =
                       "INSERT INTO i_rsale (ch_code, saledate, saledatetime, sm_id, wh_id, cmp_id, " &
                       " discountrate, discountamount,  invoicenum, salenum, p_cash, p_ccard, p_coupen) " &
                       " VALUES('{0}', '{1}',  '{2}',  {3},   {4},  {5},  {6}, {7}, '{8}', {9}, {10}, '{11}', {12}" &
                       "  ); select @@identity;"

                        Dim iQuery2 As String = "insert into i_rsaled (trn, it_id, item_id, qty, " &
                          " rate,  value, cmp_id, promo_id, saled_discountamt, serialno) " &
                         "values ({0}, {1}, '{2}', {3}, {4}, {5}, {6}, {7}, {8}, '{9}') "

                        Dim current_sale As Integer = 0
                        Dim sale_id As Integer = 0
                        Dim Counter As Integer = 0
                        While rdr.Read
                            Try

                                Using Cmd2 As New MySqlCommand
                                    If current_sale <> rdr("Sale_ID") Then
                                        Dim vchnum As Integer

                                        ' Return numbers continue from the highest salenum in
                                        ' i_rsale for the sale's company.
                                        Using Cmd4 As New MySqlCommand("select max(salenum) from i_rsale where cmp_id = " & rdr("cmp_id").ToString, myCon)
                                            Dim rdr4 As MySqlDataReader = Cmd4.ExecuteReader
                                            rdr4.Read()
                                            If rdr4.HasRows Then
                                                If IsDBNull(rdr4(0)) Then
                                                    vchnum = 1
                                                Else
                                                    vchnum = rdr4(0) + 1
                                                End If
                                            Else
                                                vchnum = 1
                                            End If
                                            rdr4.Close()

                                        End Using

                                        Cmd2.Connection = myCon
                                        Cmd2.CommandText = String.Format(iQuery, rdr("cust_account"), rdr("sale_date"), rdr("sale_date"),
                                                                         rdr("sm_id"), rdr("wh_id"), rdr("cmp_id"), rdr("discountrate"), rdr("discountamount"),
                                                                         rdr("invoicenum"),
                                                                         vchnum, rdr("sale_paidcash"), rdr("sale_paidcard"), rdr("sale_paidvoucher"))
                                        WriteLog("AAAAAAAA       " & Cmd2.CommandText)
                                        sale_id = Cmd2.ExecuteScalar
                                        current_sale = rdr("Sale_ID")
                                    End If
                                    Cmd2.Connection = myCon
                                    Cmd2.CommandText = String.Format(iQuery2, sale_id, rdr("item_id"), rdr("item_code"), rdr("saled_qty"),
                                                                     rdr("saled_rate"), rdr("saled_finalvalue"), g_Cmp_ID, rdr("promo_id"), rdr("saled_discountamt"), rdr("serialnum"))
                                    WriteLog("BBBBBBBBB          " & Cmd2.CommandText)
                                    Cmd2.ExecuteNonQuery()
                                End Using
                                Using cmd3 As New OleDbCommand("update rps_saledetail set saled_uploaded = 1, saled_uploadedat=getdate() where saled_id = " & rdr("saled_id"), g_RPSCon)
                                    cmd3.ExecuteNonQuery()
                                End Using

                            Catch ex As Exception
                                WriteLog(" Upload_Sale.  1 " & ex.Message)
                            End Try
                            Counter += 1
                        End While
                        WriteLog(Counter.ToString & " Records uploaded")
                    End If
                End If
                rdr.Close()
                End Using
            End Using
            WriteLog("Exiting Upload_sale gracefully")
        Catch ex As Exception
            WriteLog("! Exiting Upload_Sale.   " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Registers this computer with the server and mirrors the server's record for it into the
    ''' local i_whousepc table. When connected, it reads the first server row whose whpc_name equals
    ''' the machine name. It then updates the local row of that name, or inserts one, copying ids,
    ''' serials, FBR settings, upload interval, company short name and validity dates. If the server
    ''' has no row, it inserts one with the machine name, board serial and disk serial. Errors are
    ''' logged and shown in a message box.
    ''' </summary>
    Public Sub Upload_PCInfo()
        Dim vConnected As Boolean = True
        Dim tq As String = ""
        Try
            Try

                If Not myCon.State = ConnectionState.Open Then
                    vConnected = ConnectToMySql()
                End If
            Catch ex As Exception
                vConnected = False
            End Try
            WriteLog("pcinfo:1")
            ' The same lookup text is run against the local table, so the local row is always
            ' matched by machine name.
            Dim q As String = "SELECT * from i_whousepc  where whpc_name = '{0}' "
            q = String.Format(q, PC_GetHWInfo("pcname"))
            Dim insertIntoTable As String = "INSERT INTO i_whousepc (whpc_name,   whpc_boardserial, whpc_hddserial)" &
                                            " VALUES('{0}', '{1}', '{2}'  ) "
            If Not vConnected Then
                WriteLog("pcinfo:1")
                Try
                    Using cmd As OleDbCommand = New OleDbCommand(q, g_RPSCon)
                        Dim rwCount As Int16 = 0
                        Using Rdr As OleDbDataReader = cmd.ExecuteReader()
                            If Rdr.HasRows() Then rwCount = 1
                        End Using
                        WriteLog("pcinfo:2")
                        If rwCount = 11111111110 Then
                            WriteLog("pcinfo:3")
                            cmd.CommandText = String.Format(insertIntoTable, PC_GetHWInfo("pcname"), PC_GetHWInfo("mbs"), PC_GetHWInfo("hdds"))
                            cmd.ExecuteNonQuery()
                            WriteLog("pcinfo:4")
                        End If
                    End Using
                Catch ex As Exception
                    WriteLog("upload_pcinfo:ex1:" & ex.Message)
                End Try
                WriteLog("pcinfo:5")
                If g_Lang = "eng" Then WriteLog("Server connection could not be estabilished") Else WriteLog("تعذر تأسيس اتصال الخادم")
            Else
                WriteLog("pcinfo:6")
                ' Ordering by whpc_id with limit 0, 1 makes the lowest id win when a name appears
                ' more than once. The left join keeps a PC row even when its company is missing,
                ' leaving cmp_shortname null.
                Dim sq As String = " SELECT cmp.cmp_shortname, pc.whpc_id, pc.cmp_id, pc.wh_id, pc.whpc_docprefix, pc.whpc_name, " &
                          " pc.whpc_boardserial, pc.whpc_hddserial, pc.whpc_active, pc.whpc_validfrom, pc.whpc_validto, pc.whpc_insertedat, pc.whpc_remarks, pc.whpc_fbrposid, pc.whpc_fbrusin, pc.whpc_fbrurl, pc.whpc_uploadinterval " &
                          "   FROM i_whousepc as pc    " &
                          "   left outer join acs_cmp as cmp on pc.cmp_id = cmp.cmp_id " &
                          " WHERE whpc_name = '{0}' " &
                          " order by whpc_id " &
                          "limit 0, 1"
                sq = String.Format(sq, PC_GetHWInfo("pcname"))

                Dim yQ As String = "INSERT INTO i_whousepc (whpc_name,   whpc_boardserial, whpc_hddserial)" &
                                            " VALUES('{0}', '{1}', '{2}'  ) "

                WriteLog("pcinfo:6")
                Dim rwfound As Boolean = False
                Dim tstr As String = ""
                Using cmd As MySqlCommand = New MySqlCommand(sq, myCon)
                    Using Rdr As MySqlDataReader = cmd.ExecuteReader()
                        If Rdr.HasRows() Then
                            rwfound = True
                            While Rdr.Read
                                WriteLog("pcinfo:7")
                                ' The local lookup uses g_RPSCon while the server reader stays
                                ' open on myCon. Two different connections allow both at once.
                                Using cmd2 As OleDbCommand = New OleDbCommand(q, g_RPSCon)
                                    Using Rdr2 As OleDbDataReader = cmd2.ExecuteReader
                                        If Rdr2.HasRows Then
                                            WriteLog("pcinfo:8")
                                            ' The values come from the server row. The validity
                                            ' dates travel as parameters, and both the update and
                                            ' the insert text place the validfrom marker before
                                            ' the validto marker.
                                            tstr = "UPDATE i_whousepc SET " &
                       "       whpc_id={0} , wh_id={1} , cmp_id={2} , whpc_docprefix='{3}',  " &
                       " whpc_name='{4}',       " &
                       " whpc_hddserial='{5}', whpc_boardserial='{6}', whpc_active={7}, whpc_fbrposid='{8}', whpc_fbrusin='{9}',       " &
                       " whpc_fbrurl='{10}', whpc_uploadinterval={11} , whpc_validfrom=@whpc_validfrom, whpc_validto=@whpc_validto, cmp_shortname='{12}' " &
                       "WHERE whpc_name='{13}' "
                                            tstr = String.Format(tstr,
                                                            Rdr.Item("whpc_id"), Rdr.Item("wh_id"), Rdr.Item("cmp_id"), Rdr.Item("whpc_docprefix"),
                                                            Rdr.Item("whpc_name"), Rdr.Item("whpc_hddserial"), Rdr.Item("whpc_boardserial"), Rdr.Item("whpc_active"),
                                                            Rdr.Item("whpc_FbrPosId"), Rdr.Item("whpc_FbrUSIN"), Rdr.Item("whpc_FbrURL"), Rdr.Item("whpc_UploadInterval"), Rdr.Item("cmp_shortname").ToString, Rdr.Item("whpc_name"))
                                        Else
                                            tstr = "insert into i_whousepc (whpc_id,             wh_id,           cmp_id,           whpc_docprefix,           whpc_name,           whpc_hddserial,      whpc_boardserial,         whpc_active,           whpc_FbrPosId,           whpc_FbrUSIN,           whpc_FbrURL,           whpc_UploadInterval ,          cmp_shortname,  whpc_validfrom,  whpc_validto) " &
                       "values ( {0},                {1},              {2},              '{3}',                    '{4}',               '{5}',               '{6}',                    '{7}',                      {8},                  '{9}',                    '{10}',                '{11}',                '{12}',               @whpc_validfrom, @whpc_validto) "
                                            tstr = String.Format(tstr,
                                                            Rdr.Item("whpc_id"), Rdr.Item("wh_id"), Rdr.Item("cmp_id"), Rdr.Item("whpc_docprefix"),
                                                            Rdr.Item("whpc_name"), Rdr.Item("whpc_hddserial"), Rdr.Item("whpc_boardserial"), Rdr.Item("whpc_active"),
                                                            Rdr.Item("whpc_FbrPosId"), Rdr.Item("whpc_FbrUSIN"), Rdr.Item("whpc_FbrURL"), Rdr.Item("whpc_UploadInterval"), Rdr.Item("cmp_shortname"))
                                            WriteLog("pcinfo:9")
                                        End If
                                    End Using
                                    WriteLog("pcinfo:" & tstr)
                                    cmd2.CommandText = tstr
                                    ' OLE DB matches parameters by position, so these names
                                    ' without @ still bind correctly as long as validfrom is added
                                    ' before validto.
                                    cmd2.Parameters.AddWithValue("whpc_validfrom", Rdr("whpc_validfrom"))
                                    cmd2.Parameters.AddWithValue("whpc_validto", Rdr("whpc_validto"))
                                    cmd2.ExecuteNonQuery()
                                    WriteLog("pcinfo:10")
                                End Using
                            End While
                        End If
                    End Using
                    WriteLog("pcinfo:11")
                    ' Runs only when the server returned no row. The reader has closed, so the
                    ' same command can be reused for the insert.
                    If Not rwfound Then
                        cmd.CommandText = String.Format(yQ, PC_GetHWInfo("pcname"), PC_GetHWInfo("mbs"), PC_GetHWInfo("hdds"))
                        cmd.ExecuteNonQuery()
                        WriteLog("pcinfo:12")

                    End If
                End Using

            End If
            WriteLog("pcinfo:13")
            WriteLog("Exiting Upload_PcInfo gracefully")
        Catch ex As Exception
            WriteLog("ex2:! Exiting Upload_PcInfo.   " & ex.Message)
            MsgBox("ex2:! Exiting Upload_PcInfo.   " & vbCrLf & ex.Message)
        End Try

        WriteLog("pcinfo:15")

    End Sub
    ''' <summary>
    ''' Opens a fresh server connection and, only if that works, refreshes store, user, table and
    ''' delivery service data in that order. Download_Store and Download_Table use myCon without
    ''' checking its state, so they depend on the connection opened here. Each routine reports its
    ''' own failures.
    ''' </summary>
    Public Sub Download_Info(pUsername As String, pPassword As String)
        If ConnectToMySql() Then
            Download_Store()
            Download_user(pUsername, pPassword)
            Download_Table()
            Download_DeliveryService()
        End If
    End Sub
    ''' <summary>
    ''' Copies the coupons assigned to the current store from the server into rps_coupon, inserting
    ''' new ones and updating existing ones by coupon number. A small progress window without a
    ''' control box counts the rows. Each coupon written locally is then removed from the store's
    ''' assignment list in i_coupon2, so the next run fetches only newly assigned coupons. A coupon
    ''' whose local write failed is not removed and is fetched again next time. The window is
    ''' disposed at the end even after an error.
    ''' </summary>
    Public Sub Download_Coupon()
        Dim frm As New Form
        With frm
            .Width = 500
            .Height = 80
            .StartPosition = FormStartPosition.CenterScreen
            .ControlBox = False
        End With
        Dim PrgBar As New ProgressBar
        With PrgBar
            .Parent = frm
            .Left = 0
            .Top = frm.Height / 4
            .Width = frm.Width
            .Height = frm.Height / 2
            .Visible = True
        End With

        frm.Show()

        Dim rwcount As Long = 0, StartDownloading As Boolean = False
        Dim CouponsListed As New List(Of String)
        Try
            ' The local connection is reopened here if something closed it. No other routine in
            ' the module does this.
            If Not g_RPSCon.State = ConnectionState.Open Then g_RPSCon.Open()

            'GET TOTAL NUMBER OF COUPONS
            mQ = " select count(*)  from (SELECT c.coupon_num  FROM i_coupon as c inner join i_coupon2 as c2 on c.coupon_num = c2.coupon_num " &
                  " WHERE c2.wh_id = " & g_Store_ID.ToString & " ) as x  "
            Using cmd2 As New MySqlCommand(mQ, myCon)
                rwcount = CType(cmd2.ExecuteScalar, Long)
            End Using

            PrgBar.Maximum = rwcount + 1
            PrgBar.Minimum = 0
            PrgBar.Value = 0

            If Not myCon.State = ConnectionState.Open Then
                myCon.Open()
                If g_Lang = "eng" Then WriteLog("Server connection could not be estabilished") Else WriteLog("تعذر تأسيس اتصال الخادم")
            End If

            ' The server maps a '0000-00-00' used date to null, so the local date column receives
            ' DBNull instead of a value it cannot store.
            mQ = " SELECT c.coupon_num, c.coupon_numn, c.coupon_status, c.coupon_amount, " &
        "        c.coupon_date, if(c.coupon_date_used = '0000-00-00', null, c.coupon_date_used) as coupon_date_used, " &
        " c.coupon_validfrom, c.coupon_validto, " &
        "        c.sale_num, c.sale_num_used, c.store_id, emp_id, coupon_type" &
         " FROM i_coupon as c inner join i_coupon2 as c2 on c.coupon_num = c2.coupon_num " &
         " WHERE c2.wh_id = " & g_Store_ID.ToString
            Using cmd As MySqlCommand = New MySqlCommand(mQ, myCon)

                Using rdr As MySqlDataReader = cmd.ExecuteReader()
                    If Not rdr.HasRows Then
                        WriteLog("DownloadCoupon.   No data")
                        WriteLog(mQ)
                    Else
                        Dim idx As Integer = 0
                        While rdr.Read()
                            idx += 1
                            Debug.Print(idx)
                            Try
                                PrgBar.Value += 1

                                Dim CouponExists As Long = 0
                                ' Counts local rows with this coupon number. 0 leads to an insert,
                                ' anything else to an update of the existing row.
                                Using Cmd2 As OleDbCommand = New OleDbCommand("SELECT count(*) as cccount FROM rps_coupon WHERE coupon_num = '" & rdr("coupon_num") & "'", g_RPSCon)
                                    Using Rdr2 As OleDbDataReader = Cmd2.ExecuteReader
                                        While Rdr2.Read
                                            If IsDBNull(Rdr2("cccount")) Then
                                                CouponExists = 0
                                            Else
                                                CouponExists = CType(Rdr2("cccount"), Long)
                                            End If
                                        End While
                                    End Using
                                End Using

                                If CouponExists = 0 Then

                                    ' Text and numeric fields are inlined into the SQL. The four
                                    ' dates go through parameters so that no date text conversion
                                    ' is needed.
                                    mQ = " INSERT INTO  rps_coupon (coupon_num, coupon_numn, coupon_status, coupon_amount, " &
     " coupon_date, coupon_date_used, coupon_validfrom, coupon_validto, " &
     " sale_num, sale_num_used, store_id, emp_id, coupon_type) " &
     " VALUES('" & rdr("coupon_num") & "', " & rdr("coupon_numn") & ", '" & rdr("coupon_status") & "', " &
    " " & rdr("coupon_amount") & ",   " &
     "         @coupondate, @coupondateused, @coupondatefrom, @coupondateto, " &
      "   '" & rdr("sale_num") & "', '" & IIf(IsDBNull(rdr("sale_num_used")), "", rdr("sale_num_used")) & "', " & rdr("store_id") & ", " & rdr("emp_id") & ", '" & rdr("coupon_type") & "')"
                                Else
                                    mQ = "Update rps_coupon " &
                                         " set coupon_status='" & rdr("coupon_status") & "', " &
                                    "     sale_num_used='" & rdr("sale_num_used") & "', " &
                                    "     coupon_amount=" & rdr("coupon_amount").ToString & ", " &
                                    "     coupon_date=@coupondate, coupon_date_used=@coupondateused," &
                                    "     coupon_validfrom=@coupondatefrom, coupon_validto=@coupondateto " &
                                     " where coupon_num ='" & rdr("coupon_num").ToString & "'"

                                End If

                                ' OLE DB ignores parameter names and binds by position. Both the
                                ' insert and the update list coupondate, coupondateused,
                                ' coupondatefrom and coupondateto in this order, and the
                                ' AddWithValue calls below follow it.
                                Using Cmd3 As OleDbCommand = New OleDbCommand
                                    Cmd3.CommandText = mQ
                                    Cmd3.Connection = g_RPSCon
                                    Cmd3.Parameters.AddWithValue("@coupondate", rdr("coupon_date"))
                                    Try
                                        If IsDBNull(rdr("coupon_date_used")) Then
                                            Cmd3.Parameters.AddWithValue("@coupondateused", DBNull.Value)
                                        Else
                                            Cmd3.Parameters.AddWithValue("@coupondateused", rdr("coupon_date_used"))
                                        End If
                                    Catch ex As Exception
                                        MsgBox(ex.Message)
                                    End Try

                                    Cmd3.Parameters.AddWithValue("@coupondatefrom", rdr("coupon_validfrom"))
                                    Cmd3.Parameters.AddWithValue("@coupondateto", rdr("coupon_validto"))
                                    Cmd3.ExecuteNonQuery()
                                End Using
                                ' Reached only after the local write succeeded, since it follows
                                ' ExecuteNonQuery in the same Try. Only coupons stored locally are
                                ' removed from the server list.
                                CouponsListed.Add(rdr("coupon_num"))
                            Catch ex As Exception
                                WriteLog(" Download_coupon.  1x " & ex.Message)
                            End Try
                        End While
                        WriteLog(idx.ToString & " Records downloaded")
                        WriteLog("UC-10")
                    End If
                End Using

            End Using
            PrgBar.Maximum = CouponsListed.Count - 1
            PrgBar.Minimum = 0
            PrgBar.Value = 0

            'DELETE IT FROM SERVER
            For i As Integer = 0 To CouponsListed.Count - 1
                Try
                    PrgBar.Value = i
                    ' Removes only this store's assignment row. The coupon itself stays in
                    ' i_coupon. A failure is logged, and the coupon is then downloaded again on
                    ' the next run.
                    Using Cmd As MySqlCommand = New MySqlCommand("delete from i_coupon2  where coupon_num = '" & CouponsListed.Item(i).ToString & "' and wh_id = " & g_Store_ID.ToString, myCon)
                        Cmd.ExecuteNonQuery()
                    End Using

                Catch ex As Exception
                    WriteLog("DeleteCouponFromServer:couldnotdelete:" & CouponsListed.Item(i).ToString & ":wh_id=" & g_Store_ID.ToString)
                End Try
            Next
            WriteLog("US-11")
            WriteLog("Exiting Upload_sale gracefully")
        Catch ex As Exception
            WriteLog("! Exiting Upload_coupon.   " & ex.Message)

        End Try
        frm.Dispose()
    End Sub
    ''' <summary>
    ''' Replaces local rps_table with the server's tables for the current store and company, in
    ''' table_showorder order. The local table is cleared only when the server returns rows. It uses
    ''' myCon without opening it, so it must follow a successful ConnectToMySql, as it does inside
    ''' Download_Info.
    ''' </summary>
    Public Sub Download_Table()
        Try
            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Download_store")

            Dim q As String
            q = "select * from i_table where wh_id = " & g_Store_ID & " and cmp_id = " & g_Cmp_ID & " order by table_showorder "
            Using Cmd As MySqlCommand = New MySqlCommand(q, myCon)
                Using rdr As MySqlDataReader = Cmd.ExecuteReader
                    If Not rdr.HasRows Then
                        WriteLog(" Download_Table.  No data ")
                    Else
                        Using Cmd2 As OleDbCommand = New OleDbCommand("delete from rps_table", g_RPSCon)
                            Cmd2.ExecuteNonQuery()
                        End Using
                        While rdr.Read
                            Try
                                q = "INSERT INTO rps_table (t_ID, t_Name, t_showorder, t_active) " &
                                  " VALUES(@t_id, @t_name, @t_showorder, @t_active ) "
                                Using Cmd2 As OleDbCommand = New OleDbCommand(q, g_RPSCon)
                                    ' Server columns map onto renamed local columns, for example
                                    ' table_id to t_ID. The values are added in the order of the
                                    ' markers, which is the order OLE DB binds them.
                                    Cmd2.Parameters.AddWithValue("@t_id", rdr("table_id"))
                                    Cmd2.Parameters.AddWithValue("@t_name", rdr("table_name").ToString)
                                    Cmd2.Parameters.AddWithValue("@t_showorder", rdr("table_showorder"))
                                    Cmd2.Parameters.AddWithValue("@t_active", rdr("table_active"))
                                    Dim RC As Integer = Cmd2.ExecuteNonQuery()
                                End Using
                            Catch ex As Exception
                                WriteLog("! Download_table. 1  " & ex.Message & q)
                            End Try
                        End While
                    End If
                End Using
            End Using
            WriteLog("Exiting Download_table gracefully")
        Catch ex As Exception
            WriteLog("! Exiting Download_table.   " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces local rps_store with the server's i_whouse row for g_Store_ID, renaming columns
    ''' through aliases. It then fetches four images for each row: the desktop header twice, the
    ''' invoice image and the company's voucher image. The header is saved once under a
    ''' store-specific name in the barcode folder and once as whdesktopheader.jpg in the startup
    ''' folder. The image downloads run even when the row insert failed, and each download failure
    ''' is only logged. Errors outside the row loop are shown in a message box, using the inner
    ''' exception's text when there is one.
    ''' </summary>
    Public Sub Download_Store()
        Try
            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Download_store")

            Dim q = "select cmp_id, wh_id as store_id, " &
                    "    wh_name as store_name, wh_name_ar as store_name_ar, wh_address as store_address, wh_address_ar as store_address_ar, " &
                    "   wh_vatnum as store_vat, wh_vatnumber_ar as store_vat_ar, wh_city as store_city, wh_city_ar as store_city_ar, " &
                    "   wh_country as store_country, wh_country_ar as store_country_ar, wh_postalcode as store_postcode, wh_postalcode_ar as store_postcode_ar, " &
                    "   wh_phone as store_tel, wh_web as store_web, wh_docprefix as store_docprefix,  " &
                    "     cust_account, cash_account as store_cashaccount, wh_autopostfbr, " &
                    "   wh_saleterms as store_saleterms, wh_saletermsu as store_saletermsu, wh_couponvalidity as store_couponvalidity, wh_nonntnsalelimit , " &
                    "   wh_autosettaxpercent  , wh_barcodename   , wh_priceinctax,  " &
                    "   zsup_id, zsup_streetname, zsup_buildingnumber, zsup_plotidentification, zsup_citysubdivision, zsup_cityname, " &
                    "   zsup_postalzone, zsup_countrysubentity, zsup_countryidcode, zsup_companyid, zsup_regname   from  i_whouse   where wh_id = " & g_Store_ID.ToString

            ' The aliases give each server column the local column name, so the inserts below can
            ' read the reader with the local names.
            q = "select cmp_id, wh_id as store_id, " &
                    "    wh_name as store_name, wh_name_ar as store_name_ar, wh_address as store_address, wh_address_ar as store_address_ar, " &
                    "   wh_vatnum as store_vat, wh_vatnumber_ar as store_vat_ar, wh_city as store_city, wh_city_ar as store_city_ar, " &
                    "   wh_country as store_country, wh_country_ar as store_country_ar, wh_postalcode as store_postcode, wh_postalcode_ar as store_postcode_ar, " &
                    "   wh_phone as store_tel, wh_web as store_web, wh_docprefix as store_docprefix,  " &
                    "     cust_account, cash_account as store_cashaccount, wh_autopostfbr, " &
                    "   wh_saleterms as store_saleterms, wh_saletermsu as store_saletermsu, wh_couponvalidity as store_couponvalidity, wh_nonntnsalelimit , " &
                    "   wh_autosettaxpercent  , wh_barcodename   , wh_priceinctax   from  i_whouse   where wh_id = " & g_Store_ID.ToString
            Using Cmd As MySqlCommand = New MySqlCommand(q, myCon)
                Using rdr As MySqlDataReader = Cmd.ExecuteReader
                    If Not rdr.HasRows Then
                        WriteLog(" Download_Store.  No data ")
                    Else
                        Using Cmd2 As OleDbCommand = New OleDbCommand("delete from rps_store", g_RPSCon)
                            Cmd2.ExecuteNonQuery()
                        End Using
                        While rdr.Read
                            Try
                                Dim tq As String = ""

                                ' The column list, the VALUES markers and the parameter additions
                                ' below all follow the same order. OLE DB binds by position, so a
                                ' column added to one list must be added at the same place in all
                                ' three.
                                tq = "INSERT INTO rps_Store (cmp_id, store_ID, " &
                                " store_Name, store_name_ar, store_address, store_address_ar,  " &
                                " store_vat, store_vat_ar, store_city, store_city_ar, " &
                                " store_country, store_country_ar, store_postcode, store_postcode_ar, " &
                                " store_tel, store_web, store_docprefix,  " &
                                " cust_account, store_cashaccount, store_autopostfbr, " &
                                " store_saleterms, store_saletermsu, store_couponvalidity, store_nonntnsalelimit, " &
                                " store_autosettaxpercent, store_barcodename, store_priceinctax" &
                                " )" &
                                "  VALUES(@cmp_id, @store_id, " &
                                "@store_name, @store_name_ar, @store_address, @store_address_ar, " &
                                "@store_vat, @store_vat_ar, @store_city, @store_city_ar, " &
                                "@store_country, @store_country_ar, @store_postcode, @store_postcode_ar, " &
                                "@store_tel, @store_web, @store_docprefix, " &
                                "@cust_account, @store_cashaccount, @wh_autopostfbr, " &
                                "@store_saleterms, @store_saletermsu, @store_couponvalidity, @wh_nonntnsalelimit, " &
                                "@wh_autosettaxpercent, @wh_barcodename,  @wh_priceinctax ) "

                                Using Cmd2 As OleDbCommand = New OleDbCommand(tq, g_RPSCon)
                                    Cmd2.Parameters.AddWithValue("@cmp_id", rdr("cmp_id"))
                                    Cmd2.Parameters.AddWithValue("@store_id", rdr("store_id"))
                                    ' These values pass through ToString, so nulls become empty
                                    ' strings and numbers become text. Only cmp_id, store_id and
                                    ' wh_priceinctax keep their original types.
                                    For Each f As String In {"store_name", "store_name_ar", "store_address", "store_address_ar",
                                                             "store_vat", "store_vat_ar", "store_city", "store_city_ar",
                                                             "store_country", "store_country_ar", "store_postcode", "store_postcode_ar",
                                                             "store_tel", "store_web", "store_docprefix",
                                                             "cust_account", "store_cashaccount", "wh_autopostfbr",
                                                             "store_saleterms", "store_saletermsu", "store_couponvalidity", "wh_nonntnsalelimit",
                                                             "wh_autosettaxpercent", "wh_barcodename"}
                                        Cmd2.Parameters.AddWithValue("@" & f, rdr(f).ToString)
                                    Next
                                    Cmd2.Parameters.AddWithValue("@wh_priceinctax", rdr("wh_priceinctax"))
                                    ' Logs the command text with its markers, not the bound
                                    ' values.
                                    WriteLog(Cmd2.CommandText)
                                    Dim RC As Integer = Cmd2.ExecuteNonQuery()
                                End Using
                            Catch ex As Exception
                                WriteLog("! Download_Store. 1  " & ex.Message)
                            End Try
                            Download_File(myServerImagePath & "whdesktopheader_" & rdr("store_id") & ".jpg", mBarcodePath2 & "whdesktopheader_" & rdr("store_id") & ".jpg")
                            Download_File(myServerImagePath & "whdesktopheader_" & rdr("store_id") & ".jpg", Application.StartupPath & "\whdesktopheader.jpg")
                            Download_File(myServerImagePath & "whinvoiceimage_" & rdr("store_id") & ".jpg", Application.StartupPath & "\whinvoiceimage.jpg")
                            Download_File(myServerImagePath & "Vouhcerimage_" & rdr("cmp_id") & ".jpg", Application.StartupPath & "\cmpvoucherimage.jpg")
                        End While

                    End If
                End Using
            End Using
            WriteLog("Exiting Download_Store gracefully")
        Catch ex As Exception
            MsgBox(If(ex.InnerException IsNot Nothing, ex.InnerException.Message, ex.Message))
            WriteLog("! Exiting Download_Store.   " & ex.Message)
        End Try
        WriteLog("---------------------------------------------------------")
    End Sub
    Public Sub Download_File(pRemoteFile As String, pLocalFile As String)
        Try
            Using webClient As New WebClient()
                System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
                webClient.DownloadFile(IIf(Left(pRemoteFile, 4) <> "http", "http://", "") & pRemoteFile, pLocalFile)
            End Using
            WriteLog("download_File:" & pLocalFile & " Downloaded")
        Catch ex As Exception
            WriteLog("!download_File:" & pLocalFile & "............" & pRemoteFile & ":      " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sends local customers with ch_type2 'cust' and ch_uploaded 0 to the server chart a_chart. A
    ''' customer whose ch_id already exists on the server for this company is updated there.
    ''' Otherwise it gets the next 14-character code under the company's customer prefix and is
    ''' inserted, and the local row receives that code and the server's new id. In both cases the
    ''' local row is then flagged as uploaded, so it is sent once. A failed row is logged and
    ''' retried on the next run.
    ''' </summary>
    Public Sub Upload_Cust()
        Try
            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Upload_Cust")
            If ConnectToMySql() Then
                Dim Rwcount As Long = 0
                ' The company id is inlined as a literal column. The aliases rename local columns
                ' to the server's column names, which then double as parameter names below.
                mQ = " SELECT " & g_Cmp_ID & " as cmp_id, c.ch_pk, c.ch_id, c.ch_code, " &
            " ch_ratetype as  rate_type   ,       ch_desc, ch_desc_ar as cust_name_ar, ch_mobile as cellno, ch_mobile_ar as customer_cellno_ar , " &
            "      ch_email as email,  ch_address, ch_address_ar, " &
            "      ch_vat as ch_vattax,  ch_vat_ar as ch_vattax_ar,  ch_postcode as customer_postalcode, ch_postcode_ar as customer_postalcode_ar, " &
            "      ch_city as customer_city, ch_city_ar as customer_city_ar, ch_country as  customer_country, ch_country_ar as customer_country_ar " &
            "  FROM rps_chartofaccount as c  " &
            "  WHERE ch_type2 = 'cust' and ch_uploaded = 0  "
                Dim tQ As String = " "

                Using Cmd2 As OleDbCommand = New OleDbCommand(" select count(*) from (" & mQ & ") as x", g_RPSCon)
                    Rwcount = Cmd2.ExecuteScalar
                End Using
                Using Cmd As OleDbCommand = New OleDbCommand(mQ, g_RPSCon)
                    Using Rdr As OleDbDataReader = Cmd.ExecuteReader
                        If Not Rdr.HasRows Then
                            WriteLog(" Upload_Cust.  No data ")
                        Else
                            Dim lCmd2 As New MySqlCommand
                            lCmd2.Connection = myCon
                            ' ConnectToMySql has just opened myCon. This reopens it only if it
                            ' closed in between.
                            If Not myCon.State = ConnectionState.Open Then myCon.Open()
                            Dim chartcode As String = ""
                            While Rdr.Read
                                Try
                                    lCmd2.Parameters.Clear()
                                    ' ExecuteScalar returns Nothing when there is no matching row,
                                    ' and assigning Nothing to a Long gives 0. New customers,
                                    ' which carry ch_id 0 from SaveCustBasic, therefore take the
                                    ' insert branch.
                                    lCmd2.CommandText = "select distinct ch_id from a_chart where cmp_id = " & g_Cmp_ID & " and ch_id = " & Rdr("ch_id").ToString
                                    Dim ch_id As Long = lCmd2.ExecuteScalar
                                    If ch_id > 0 Then

                                        lCmd2.CommandText = " Update a_chart" &
    " set        ch_code = @ch_code, rate_type = @rate_type, " &
    "       ch_desc = @ch_desc, cust_name_ar = @cust_name_ar, cellno = @cellno, customer_cellno_ar = @customer_cellno_ar, " &
    "       email = @email, " &
    " ch_address = @ch_address, ch_address_ar = @ch_address_ar, " &
    "       ch_vattax = @ch_vattax, ch_vattax_ar = @ch_vattax_ar, customer_postalcode = @customer_postalcode, customer_postalcode_ar = @customer_postalcode_ar, " &
    "       customer_city = @customer_city, customer_city_ar = @customer_city_ar, customer_country = @customer_country, customer_country_ar = @customer_country_ar " &
    " WHERE ch_id = " & Rdr("ch_id").ToString
                                        For Each f As String In {"ch_code", "rate_type", "ch_desc", "cust_name_ar", "cellno", "customer_cellno_ar", "email",
                                                                 "ch_address", "ch_address_ar", "ch_vattax", "ch_vattax_ar", "customer_postalcode", "customer_postalcode_ar",
                                                                 "customer_city", "customer_city_ar", "customer_country", "customer_country_ar"}
                                            lCmd2.Parameters.AddWithValue("@" & f, Rdr(f).ToString)
                                        Next
                                        lCmd2.ExecuteNonQuery()
                                        'When uploaded successfully
                                        Using cmd3 = New OleDbCommand("update rps_chartofaccount set ch_Uploaded = 1 where ch_pk = " & Rdr("ch_pk").ToString, g_RPSCon)
                                            cmd3.ExecuteNonQuery()
                                        End Using
                                    Else
                                        ' Finds the highest 14-character code for this company
                                        ' that starts with the cmp_chartcode_c prefix from
                                        ' acs_cmp. The new code is derived from it.
                                        lCmd2.CommandText = "select max(ch_code) as ch_code_max from a_chart where cmp_id = " & g_Cmp_ID.ToString & " and length(ch_code) = 14 and ch_code like (select concat(cmp_chartcode_c, '%') from acs_cmp where cmp_id = " & g_Cmp_ID.ToString & " ) "

                                        Dim tmpChCode As String = lCmd2.ExecuteScalar
                                        ' Takes the last four characters as a number and adds one.
                                        ' For a maximum ending in 0041, Val gives 41 and adding
                                        ' "1" converts numerically to 42. PadLeft then restores
                                        ' 0042 after the same first ten characters. With no
                                        ' matching code, ExecuteScalar yields no string, Substring
                                        ' throws, and the row is logged and left unflagged.
                                        chartcode = Val(tmpChCode.Substring(10, 4)) + 1.ToString
                                        chartcode = tmpChCode.Substring(0, 10) + chartcode.PadLeft(4, "0")

                                        tQ = " INSERT INTO a_chart (cmp_id,  rate_type, ch_type_form, ch_code, " &
                       "       ch_desc, cust_name_ar, cellno, customer_cellno_ar, " &
                       "       email,  ch_address, ch_address_ar, " &
                       "       ch_vattax, ch_vattax_ar, customer_postalcode, customer_postalcode_ar, " &
                       "       customer_city, customer_city_ar, customer_country, customer_country_ar)  " &
                       "   VALUES(" & g_Cmp_ID.ToString & ", '1', 'c', @ch_code, " &
                       "       @ch_desc, @cust_name_ar, @cellno, @customer_cellno_ar, " &
                       "       @email, @ch_address, @ch_address_ar, " &
                       "       @ch_vattax, @ch_vattax_ar, @customer_postalcode, @customer_postalcode_ar, " &
                       "       @customer_city, @customer_city_ar, @customer_country, @customer_country_ar " &
                       "  ) "
                                        lCmd2.CommandText = tQ
                                        ' MySqlCommand binds parameters by name, so the order of
                                        ' these additions does not matter here, unlike the OLE DB
                                        ' commands.
                                        lCmd2.Parameters.AddWithValue("@ch_code", chartcode)
                                        For Each f As String In {"ch_desc", "cust_name_ar", "cellno", "customer_cellno_ar", "email", "ch_address", "ch_address_ar",
                                                                 "ch_vattax", "ch_vattax_ar", "customer_postalcode", "customer_postalcode_ar", "customer_city", "customer_city_ar", "customer_country", "customer_country_ar"}
                                            lCmd2.Parameters.AddWithValue("@" & f, Rdr(f).ToString)
                                        Next
                                        Dim rc As Integer = lCmd2.ExecuteNonQuery()
                                        'Getting identity value...
                                        lCmd2.Parameters.Clear()
                                        ' @@identity on the same server session returns the id of
                                        ' the a_chart row inserted just before.
                                        lCmd2.CommandText = "select @@identity"
                                        Dim ch_id_last As Long = lCmd2.ExecuteScalar
                                        ' Stores the generated code and the server id locally and
                                        ' flags the row, so the next run treats this customer as
                                        ' existing on the server.
                                        Using cmd3 = New OleDbCommand("update rps_chartofaccount set ch_code = @ch_code, ch_id = " & ch_id_last.ToString & ", ch_Uploaded = 1 where ch_pk = " & Rdr("ch_pk").ToString, g_RPSCon)
                                            cmd3.Parameters.AddWithValue("@ch_code", chartcode)
                                            cmd3.ExecuteNonQuery()
                                        End Using
                                    End If
                                Catch ex As Exception
                                    WriteLog("! Upload_Cust:1:" & Rdr("ch_id") & ":" & ex.Message)
                                End Try
                            End While
                        End If
                    End Using
                End Using
                WriteLog("Exiting Upload_Cust gracefully")
            Else
                MsgBox("Could not connect to server")
                WriteLog("Coul dnot connect to server")
            End If

        Catch ex As Exception
            WriteLog("! Exiting Upload_Cust.   " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the current store's cash account from the server chart into the local chart of
    ''' accounts. The server row is the 14-character a_chart code that equals the cash_account of
    ''' this company's and store's i_whouse row. A count of zero shows a message and ends the
    ''' routine. An existing local row with the same code is updated. Otherwise a row is inserted
    ''' with ch_downloaded = 1 and an empty ch_type2. pInteractive = 1 adds a completion message.
    ''' </summary>
    Public Sub Download_Chart(pInteractive As Int16)    'pInteractive -> If user asked to downloand
        Try
            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Download_Chart")
            If ConnectToMySql() Then
                Dim Rwcount As Long = 0
                ' The aliases turn server column names into local names, so both the update and
                ' the insert can read the reader by the local names.
                mQ = " SELECT c.ch_id, c.ch_code, " &
    " c.rate_type as ch_ratetype,       ch_desc, cust_name_ar as ch_desc_ar, cellno as ch_mobile, customer_cellno_ar as ch_mobile_ar, " &
    "      email as ch_email, email as ch_email_ar,  ch_address, ch_address_ar, " &
    "      ch_vattax as ch_vat, ch_vattax_ar as ch_vat_ar,  customer_postalcode as ch_postcode, customer_postalcode_ar as ch_postcode_ar, " &
    "      customer_city as ch_city, customer_city_ar as ch_city_ar,  customer_country as ch_country, customer_country_ar as ch_country_ar  " &
    " FROM a_chart as c  " &
    " WHERE length(ch_code) = 14 and  cmp_id = " & g_Cmp_ID.ToString &
    " and        ch_code = (select cash_account from i_whouse where cmp_id = " & g_Cmp_ID.ToString & " and wh_id = " & g_Store_ID.ToString & " )"
                Dim iQuery As String =
                       " INSERT INTO rps_chartofaccount (ch_downloaded,  ch_type2,  ch_id, ch_code, ch_ratetype,  " &
                       " ch_desc, ch_desc_ar, ch_mobile, ch_mobile_ar, " &
                       " ch_email, ch_email_ar, ch_address, ch_address_ar, " &
                       " ch_vat, ch_vat_ar, ch_postcode, ch_postcode_ar, " &
                       " ch_city, ch_city_ar, ch_country, ch_country_ar )  " &
                       "  VALUES(1, '',   @ch_id, @ch_code, @ch_ratetype, " &
                       " @ch_desc, @ch_desc_ar, @ch_mobile, @ch_mobile_ar, " &
                       " @ch_email, @ch_email_ar, @ch_address, @ch_address_ar, " &
                       " @ch_vat, @ch_vat_ar, @ch_postcode, @ch_postcode_ar, " &
                       " @ch_city, @ch_city_ar, @ch_country, @ch_country_ar ) "
                ' Counts the rows of the same query through a derived table before reading them. A
                ' result of zero ends the routine with a message.
                Using Cmd2 As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand(" select count(*) from (" & mQ & ") as x", myCon)
                    Rwcount = Cmd2.ExecuteScalar
                End Using
                If Rwcount < 1 Then
                    MsgBox("no customers to be uploaded")
                Else
                    Using Cmd As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand(mQ, myCon)
                        Using Rdr As MySql.Data.MySqlClient.MySqlDataReader = Cmd.ExecuteReader
                            While Rdr.Read
                                Try
                                    Dim q As String
                                    q = "select ch_code from rps_chartofaccount where ch_code = @ch_code"
                                    Using cmd2 = New OleDbCommand(q, g_RPSCon)
                                        cmd2.Parameters.AddWithValue("@ch_code", Rdr("ch_code").ToString)
                                        ' ExecuteScalar gives Nothing when no local row has this
                                        ' code, which selects the insert branch.
                                        Dim code As String = cmd2.ExecuteScalar
                                        cmd2.Parameters.Clear()
                                        If Not IsNothing(code) Then
                                            ' The row is found by ch_code but updated by the
                                            ' server's ch_id. A local row is changed only when its
                                            ' ch_id already equals the server id.
                                            cmd2.CommandText = " Update rps_chartofaccount" &
    " set        ch_ratetype = @ch_ratetype, " &
    "       ch_desc = @ch_desc, ch_desc_ar = @ch_desc_ar, ch_mobile = @ch_mobile, ch_mobile_ar = @ch_mobile_ar, " &
    "       ch_email = @ch_email, ch_address = @ch_address, ch_address_ar = @ch_address_ar, " &
    "       ch_vat = @ch_vat, ch_vat_ar = @ch_vat_ar, ch_postcode = @ch_postcode, ch_postcode_ar = @ch_postcode_ar, " &
    "       ch_city = @ch_city, ch_city_ar = @ch_city_ar, ch_country = @ch_country, ch_country_ar = @ch_country_ar " &
    " WHERE ch_id = " & Rdr("ch_id").ToString
                                            ' Follows the order of the SET clause exactly, because
                                            ' OLE DB binds by position.
                                            For Each f As String In {"ch_ratetype", "ch_desc", "ch_desc_ar", "ch_mobile", "ch_mobile_ar",
                                                                     "ch_email", "ch_address", "ch_address_ar", "ch_vat", "ch_vat_ar", "ch_postcode", "ch_postcode_ar",
                                                                     "ch_city", "ch_city_ar", "ch_country", "ch_country_ar"}
                                                cmd2.Parameters.AddWithValue("@" & f, Rdr(f).ToString)
                                            Next

                                        Else
                                            cmd2.CommandText = iQuery
                                            cmd2.Parameters.AddWithValue("@ch_id", Rdr("ch_id"))
                                            ' ch_id is added first, and the rest follow the order
                                            ' of the VALUES markers, including the email column
                                            ' repeated as ch_email_ar.
                                            For Each f As String In {"ch_code", "ch_ratetype", "ch_desc", "ch_desc_ar", "ch_mobile", "ch_mobile_ar",
                                                                     "ch_email", "ch_email_ar", "ch_address", "ch_address_ar", "ch_vat", "ch_vat_ar", "ch_postcode", "ch_postcode_ar",
                                                                     "ch_city", "ch_city_ar", "ch_country", "ch_country_ar"}
                                                cmd2.Parameters.AddWithValue("@" & f, Rdr(f).ToString)
                                            Next

                                        End If
                                        Dim rc As Integer = cmd2.ExecuteNonQuery()
                                    End Using
                                Catch ex As Exception
                                    WriteLog("download_chart:b:" & ex.Message)
                                End Try
                            End While
                        End Using
                    End Using

                End If
                WriteLog("Exiting Download_Chart gracefully")
                If pInteractive = 1 Then
                    MsgBox("COA Downloading Completed")
                End If
            Else
                MsgBox("Could not connect to server")
                WriteLog("Coul dnot connect to server")
            End If
        Catch ex As Exception
            WriteLog("! Exiting Download_Chart.   " & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Follows the same flow as Download_Chart, but for every 14-character account of the company
    ''' whose code starts with the customer prefix cmp_chartcode_c. New local rows get ch_type2
    ''' 'cust' and ch_downloaded = 1. The update path also sets ch_uploaded = 1, so Upload_Cust does
    ''' not send those rows back. Per-row failures are dropped without a log line.
    ''' </summary>
    Public Sub Download_Cust(pInteractive As Int16)    'pInteractive -> If user asked to downloand
        Try
            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Download_Cust")
            If ConnectToMySql() Then
                Dim Rwcount As Long = 0
                mQ = " SELECT c.ch_id, c.ch_code, " &
    " c.rate_type as ch_ratetype,       ch_desc, cust_name_ar as ch_desc_ar, cellno as ch_mobile, customer_cellno_ar as ch_mobile_ar, " &
    "      email as ch_email, email as ch_email_ar,  ch_address, ch_address_ar, " &
    "      ch_vattax as ch_vat, ch_vattax_ar as ch_vat_ar,  customer_postalcode as ch_postcode, customer_postalcode_ar as ch_postcode_ar, " &
    "      customer_city as ch_city, customer_city_ar as ch_city_ar,  customer_country as ch_country, customer_country_ar as ch_country_ar  " &
    " FROM a_chart as c  " &
    " WHERE length(ch_code) = 14 and  cmp_id = " & g_Cmp_ID.ToString &
    " and        ch_code like (select concat(cmp_chartcode_c, '%') from acs_cmp where cmp_id = " & g_Cmp_ID.ToString & ")"
                Dim iQuery As String =
                       "INSERT INTO rps_chartofaccount (ch_downloaded,  ch_type2,  ch_id, ch_code, ch_ratetype,  " &
                       " ch_desc, ch_desc_ar, ch_mobile, ch_mobile_ar, " &
                       " ch_email, ch_email_ar, ch_address, ch_address_ar, " &
                       " ch_vat, ch_vat_ar, ch_postcode, ch_postcode_ar, " &
                       " ch_city, ch_city_ar, ch_country, ch_country_ar )  " &
                       "  VALUES(1, 'cust',   @ch_id, @ch_code, @ch_ratetype, " &
                       " @ch_desc, @ch_desc_ar, @ch_mobile, @ch_mobile_ar, " &
                       " @ch_email, @ch_email_ar, @ch_address, @ch_address_ar, " &
                       " @ch_vat, @ch_vat_ar, @ch_postcode, @ch_postcode_ar, " &
                       " @ch_city, @ch_city_ar, @ch_country, @ch_country_ar  " &
                        " ) "
                Using Cmd2 As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand(" select count(*) from (" & mQ & ") as x", myCon)
                    Rwcount = Cmd2.ExecuteScalar
                End Using
                If Rwcount < 1 Then
                    MsgBox("no customers to be uploaded")
                Else
                    Using Cmd As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand(mQ, myCon)
                        Using Rdr As MySql.Data.MySqlClient.MySqlDataReader = Cmd.ExecuteReader
                            While Rdr.Read
                                Try
                                    Dim q As String
                                    q = "select ch_code from rps_chartofaccount where ch_code = @ch_code"
                                    Using cmd2 = New OleDbCommand(q, g_RPSCon)
                                        cmd2.Parameters.AddWithValue("@ch_code", Rdr("ch_code").ToString)
                                        Dim code As String = cmd2.ExecuteScalar
                                        cmd2.Parameters.Clear()
                                        If Not IsNothing(code) Then
                                            ' Besides refreshing the fields, marks the row as a
                                            ' downloaded customer that is already on the server.
                                            cmd2.CommandText = " Update rps_chartofaccount" &
    " set ch_downloaded = 1, ch_uploaded = 1, ch_type2 = 'cust', " &
    "   ch_ratetype = @ch_ratetype, " &
    " ch_desc     = @ch_desc,  ch_desc_ar = @ch_desc_ar, ch_mobile     = @ch_mobile,   ch_mobile_ar   = @ch_mobile_ar, " &
    " ch_email    = @ch_email, ch_address = @ch_address, ch_address_ar = @ch_address_ar, " &
    " ch_vat      = @ch_vat,   ch_vat_ar  = @ch_vat_ar, ch_postcode    = @ch_postcode, ch_postcode_ar = @ch_postcode_ar, " &
    " ch_city     = @ch_city,  ch_city_ar = @ch_city_ar, ch_country    = @ch_country,  ch_country_ar  = @ch_country_ar " &
    " WHERE ch_id = " & Rdr("ch_id").ToString
                                            For Each f As String In {"ch_ratetype", "ch_desc", "ch_desc_ar", "ch_mobile", "ch_mobile_ar",
                                                                     "ch_email", "ch_address", "ch_address_ar", "ch_vat", "ch_vat_ar", "ch_postcode", "ch_postcode_ar",
                                                                     "ch_city", "ch_city_ar", "ch_country", "ch_country_ar"}
                                                cmd2.Parameters.AddWithValue("@" & f, Rdr(f).ToString)
                                            Next

                                        Else
                                            cmd2.CommandText = iQuery
                                            cmd2.Parameters.AddWithValue("@ch_id", Rdr("ch_id"))
                                            For Each f As String In {"ch_code", "ch_ratetype", "ch_desc", "ch_desc_ar", "ch_mobile", "ch_mobile_ar",
                                                                     "ch_email", "ch_email_ar", "ch_address", "ch_address_ar", "ch_vat", "ch_vat_ar", "ch_postcode", "ch_postcode_ar",
                                                                     "ch_city", "ch_city_ar", "ch_country", "ch_country_ar"}
                                                cmd2.Parameters.AddWithValue("@" & f, Rdr(f).ToString)
                                            Next

                                        End If
                                        Dim rc As Integer = cmd2.ExecuteNonQuery()
                                    End Using
                                Catch ex As Exception

                                End Try

                            End While
                        End Using
                    End Using

                End If
                WriteLog("Exiting Download_Cust gracefully")
                If pInteractive = 1 Then
                    MsgBox("Customer Downloading Completed")
                End If
            Else
                MsgBox("Could not connect to server")
                WriteLog("Coul dnot connect to server")
            End If
        Catch ex As Exception
            WriteLog("! Exiting Download_Cust.   " & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Copies the current store's tax, FBR and coupon settings from local rps_store into globals.
    ''' With no matching row the globals keep their defaults, and with several rows the last one
    ''' wins. Only store_priceinctax has a null fallback, which is 0. Nulls or bad values elsewhere
    ''' throw to the caller, since there is no Try.
    ''' </summary>
    Public Sub ReadStoreData()
        Using cmd3 As OleDbCommand = New OleDbCommand("select * from rps_store where store_id = " & g_Store_ID.ToString, g_RPSCon)
            Using Rdr3 As OleDbDataReader = cmd3.ExecuteReader
                While Rdr3.Read
                    g_NonNtnSaleLimit = Rdr3("store_nonntnsalelimit")
                    g_AutoPostFbr = Rdr3("store_autopostfbr")
                    g_AutoSetTaxPercent = Rdr3("store_autosettaxpercent")
                    g_PriceIncTax = CType(IIf(IsDBNull(Rdr3("store_priceinctax")), 0, Rdr3("store_priceinctax")), Int16)
                    g_CouponValidity = Rdr3("store_couponvalidity")
                End While
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Makes text literal inside a RowFilter LIKE pattern: "50%" becomes "50[%]" and "it's" becomes
    ''' "it''s".
    ''' </summary>
    Public Function EscapeFilterText(ByVal value As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In value
            Select Case c
                ' Each of these characters is wrapped in brackets, so "a*b" becomes "a[*]b" and is
                ' matched literally.
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(c).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function
    ''' <summary>
    ''' Returns the MD5 of the UTF-8 bytes of pStr as 32 lower-case hex characters, two per byte.
    ''' Download_user compares this value with the server's u_password, so the format must match
    ''' what the server stores. A Nothing argument makes GetBytes throw.
    ''' </summary>
    Public Function myMD5(pStr As String) As String

        Dim provider As MD5CryptoServiceProvider = New MD5CryptoServiceProvider
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(pStr)
        bytes = provider.ComputeHash(bytes)
        Dim builder As StringBuilder = New StringBuilder
        For Each b As Byte In bytes
            builder.Append(b.ToString("x2").ToLower)
        Next

        Return (builder.ToString)

    End Function
    ''' <summary>
    ''' Fetches the server user matching the given login and MD5 password, then replaces the local
    ''' downloaded copy of that user and its rights. Only local rows with u_downloaded = 1 are
    ''' deleted first, so a locally created user with the same login stays. The new local row keeps
    ''' the server's password hash, an inverted enabled flag, the 30 permission flags and the login
    ''' date range. Every object in acs_Objects then receives a rights row with UR_Value = 1. Wrong
    ''' credentials return no rows and change nothing, and errors are shown in message boxes.
    ''' </summary>
    Public Sub Download_user(pUsername As String, pPassword As String)


        Try
            Dim q As String = " select U_ID as u_id, u_login , U_disabled as u_enabled, u_logindatefrom as u_datefrom, u_logindateto as u_dateto, " &
               "      cmp.cmp_datefrom, cmp.cmp_dateto,      " &
               "        u_password  as u_password, wh_id as store_id, cmpid as cmp_id, u_namefirst, " &
               "    ifnull(u_Flag1, 0) as u_Flag1,   ifnull(u_Flag2, 0) as u_Flag2,   ifnull(u_Flag3,0) as u_Flag3,   ifnull(u_Flag4, 0) as u_Flag4,   ifnull(u_Flag5, 0) as u_Flag5,   " &
               "   ifnull(u_Flag6, 0) as u_Flag6,   ifnull(u_Flag7, 0) as u_Flag7,   ifnull(u_Flag8,0) as u_Flag8,   ifnull(u_Flag9, 0) as u_Flag9,   ifnull(u_Flag10, 0) as u_Flag10,   " &
               "   ifnull(u_Flag11, 0) as u_Flag11, ifnull(u_Flag12, 0) as u_Flag12, ifnull(u_Flag13,0) as u_Flag13, ifnull(u_Flag14, 0) as u_Flag14, ifnull(u_Flag15, 0) as u_Flag15,   " &
               "   ifnull(u_Flag16, 0) as u_Flag16, ifnull(u_Flag17, 0) as u_Flag17, ifnull(u_Flag18,0) as u_Flag18, ifnull(u_Flag19, 0) as u_Flag19, ifnull(u_Flag20, 0) as u_Flag20 " &
               " From u_user inner join acs_cmp as cmp on u_user.cmpid = cmp.cmp_id " &
               " where u_login = @u_login and u_password = @u_password"
            ' ifnull turns each missing flag into 0. String.Format then writes a number into the
            ' insert text, never an empty value.
            q = " select U_ID as u_id, u_login , U_disabled as u_enabled, u_logindatefrom as u_datefrom, u_logindateto as u_dateto, " &
             "       " &
             "        u_password  as u_password, wh_id as store_id, cmpid as cmp_id, u_namefirst, " &
             "    ifnull(u_Flag1, 0) as u_Flag1,   ifnull(u_Flag2, 0) as u_Flag2,   ifnull(u_Flag3,0) as u_Flag3,   ifnull(u_Flag4, 0) as u_Flag4,   ifnull(u_Flag5, 0) as u_Flag5,   " &
             "   ifnull(u_Flag6, 0) as u_Flag6,   ifnull(u_Flag7, 0) as u_Flag7,   ifnull(u_Flag8,0) as u_Flag8,   ifnull(u_Flag9, 0) as u_Flag9,   ifnull(u_Flag10, 0) as u_Flag10,   " &
             "   ifnull(u_Flag11, 0) as u_Flag11, ifnull(u_Flag12, 0) as u_Flag12, ifnull(u_Flag13,0) as u_Flag13, ifnull(u_Flag14, 0) as u_Flag14, ifnull(u_Flag15, 0) as u_Flag15,   " &
             "   ifnull(u_Flag16, 0) as u_Flag16, ifnull(u_Flag17, 0) as u_Flag17, ifnull(u_Flag18,0) as u_Flag18, ifnull(u_Flag19, 0) as u_Flag19, ifnull(u_Flag20, 0) as u_Flag20, " &
             "   ifnull(u_Flag21, 0) as u_Flag21, ifnull(u_Flag22, 0) as u_Flag22, ifnull(u_Flag23,0) as u_Flag23, ifnull(u_Flag24, 0) as u_Flag24, ifnull(u_Flag25, 0) as u_Flag25, " &
             "   ifnull(u_Flag26, 0) as u_Flag26, ifnull(u_Flag27, 0) as u_Flag27, ifnull(u_Flag28,0) as u_Flag28, ifnull(u_Flag29, 0) as u_Flag29, ifnull(u_Flag30, 0) as u_Flag30 " &
             " From u_user  " &
             " where u_login = @u_login and u_password = @u_password"
            ' Opens myCon if it is closed. This relies on the connection string set by an earlier
            ' ConnectToMySql, as Download_Info does.
            If Not myCon.State = ConnectionState.Open Then
                myCon.Open()
            End If
            Using cmd As MySqlCommand = New MySqlCommand(q, myCon)
                cmd.Parameters.AddWithValue("@u_login", If(pUsername, ""))
                ' The plain password is hashed with myMD5 and compared with u_password, so the
                ' server must hold the same lower-case hex hash.
                cmd.Parameters.AddWithValue("@u_password", myMD5(pPassword))
                Dim Rdr = cmd.ExecuteReader()
                If Rdr.HasRows Then
                    ' Rights rows are deleted before the users they point to, because they are
                    ' found through the users' u_pk.
                    Using lcmd As OleDbCommand = New OleDbCommand("delete from acs_userrights where u_pk in (select u_pk from acs_users where u_loginname = @u_loginname and u_downloaded = 1); ", g_RPSCon)
                        lcmd.Parameters.AddWithValue("@u_loginname", If(pUsername, ""))
                        lcmd.ExecuteNonQuery()
                    End Using
                    Using lcmd As OleDbCommand = New OleDbCommand("Delete From acs_users where u_loginname = @u_loginname and  u_downloaded = 1;", g_RPSCon)
                        lcmd.Parameters.AddWithValue("@u_loginname", If(pUsername, ""))
                        lcmd.ExecuteNonQuery()
                    End Using

                    q = " insert into acs_users(u_id, u_loginname, u_enabled,  " &
                    " u_password,  store_id, cmp_id, u_downloaded, u_Flag1, " &
                    " u_Flag2,  u_Flag3,  u_Flag4,  u_Flag5,  u_Flag6,  u_Flag7,  u_Flag8,  u_Flag9,  u_Flag10,  u_Flag11," &
                    " u_Flag12, u_Flag13, u_Flag14, u_Flag15, u_Flag16, u_Flag17, u_Flag18, u_Flag19, u_Flag20, u_name, " &
                    " u_datefrom, u_dateto, cmp_datefrom, cmp_dateto) " &
                    " values ({0}, '{1}', {2}, '{3}', {4},  {5},  {6},  {7}, " &
                    " {8},  {9},  {10}, {11}, {12}, {13}, {14}, {15}, {16}, {17}, " &
                    " {18}, {19}, {20}, {21}, {22}, {23}, {24}, {25}, {26}, '{27}',  " &
                    " @u_datefrom, @u_dateto, @cmp_datefrom, @cmp_dateto );  "

                    ' The 38 placeholders run as follows: {0} id, {1} login, {2} enabled flag, {3}
                    ' password hash, {4} store, {5} company, {6} downloaded flag, {7} to {36}
                    ' flags 1 to 30, and {37} name. The two dates go through parameters.
                    q = " insert into acs_users(u_id, u_loginname, u_enabled,  " &
                        " u_password,  " &
                        " store_id, cmp_id, u_downloaded, " &
                        "  u_Flag1, " &
            " u_Flag2,  u_Flag3,  u_Flag4,  u_Flag5,  u_Flag6,  u_Flag7,  u_Flag8,  u_Flag9,  u_Flag10, " &
            " u_Flag11, u_Flag12, u_Flag13, u_Flag14, u_Flag15, u_Flag16, u_Flag17, u_Flag18, u_Flag19, u_Flag20, " &
            "  u_Flag21, u_Flag22, u_Flag23, u_Flag24, u_Flag25, u_Flag26, u_Flag27, u_Flag28, u_Flag29, u_Flag30, " &
            " u_name, u_datefrom, u_dateto )" &
            " values  ({0}, '{1}', {2}, '{3}', " &
            " {4},  {5},  {6}, " &
            " {7}, " &
            " {8},  {9},  {10}, {11}, {12}, {13}, {14}, {15}, {16}, {17}, " &
            " {18}, {19}, {20}, {21}, {22}, {23}, {24}, {25}, {26}, {27}, " &
            " {28}, {29}, {30}, {31}, {32}, {33}, {34}, {35}, {36}, " &
            "   '{37}', @u_datefrom, @u_dateto  );  "
                    While Rdr.Read
                        Try
                            Dim pk As Integer = 0
                            Dim u_enabled As Integer = 0
                            ' The server column holds a disabled flag, read under the alias
                            ' u_enabled. 0 becomes enabled (1) and any other value becomes
                            ' disabled (0).
                            If Rdr("u_enabled") = 0 Then
                                u_enabled = 1
                            Else
                                u_enabled = 0
                            End If
                            Dim u_downloaded As Integer = 1
                            mQ = String.Format(q, Rdr("u_id"), Rdr("u_login"), u_enabled.ToString, Rdr("u_password"), Rdr("store_id"), Rdr("cmp_id"), 1, Rdr("u_Flag1"),
                                               Rdr("u_Flag2"), Rdr("u_Flag3"), Rdr("u_Flag4"), Rdr("u_Flag5"), Rdr("u_Flag6"), Rdr("u_Flag7"), Rdr("u_Flag8"), Rdr("u_Flag9"), Rdr("u_Flag10"), Rdr("u_Flag11"),
                                                Rdr("u_Flag12"), Rdr("u_Flag13"), Rdr("u_Flag14"), Rdr("u_Flag15"), Rdr("u_Flag16"), Rdr("u_Flag17"), Rdr("u_Flag18"), Rdr("u_Flag19"), Rdr("u_Flag20"), Rdr("u_Flag21"),
                                               Rdr("u_Flag22"), Rdr("u_Flag23"), Rdr("u_Flag24"), Rdr("u_Flag25"), Rdr("u_Flag26"), Rdr("u_Flag27"), Rdr("u_Flag28"), Rdr("u_Flag29"), Rdr("u_Flag30"), Rdr("u_namefirst"))
                            Using lcmd As OleDbCommand = New OleDbCommand(mQ, g_RPSCon)
                                ' Added in the same order as the two date markers, since OLE DB
                                ' binds by position.
                                lcmd.Parameters.AddWithValue("u_datefrom", Rdr("u_datefrom"))
                                lcmd.Parameters.AddWithValue("u_dateto", Rdr("u_dateto"))
                                lcmd.ExecuteNonQuery()

                                ' Returns the local u_pk of the user row just inserted on this
                                ' connection. The rights rows below use it.
                                lcmd.CommandText = "select @@identity;"
                                pk = lcmd.ExecuteScalar
                            End Using
                            ' Creates one rights row per object in acs_Objects with UR_Value 1 and
                            ' the other values 0. Rdr(0) is the server u_id, the first selected
                            ' column.
                            mQ = " INSERT INTO acs_UserRights ( OR_Id, U_ID, u_pk, UR_Value, UR_Value2, UR_Value3, UR_Value4, UR_Value5) " &
                       "  select ors.o_id, {0}, {1}, 1, 0, 0, 0, 0 from acs_Objects as ors "
                            mQ = String.Format(mQ, Rdr(0), pk)
                            Using lcmd As OleDbCommand = New OleDbCommand(mQ, g_RPSCon)
                                lcmd.ExecuteNonQuery()
                            End Using
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    End While

                End If
                Rdr.Close()
            End Using


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Replaces local rps_deliveryservice with the company's delivery services in ds_showorder
    ''' order. It opens myCon when it is closed. The local table is cleared only when the server
    ''' returns rows. Each insert failure is logged and skipped.
    ''' </summary>
    Public Sub Download_DeliveryService()
        Try
            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Download_DeliveryService")
            Dim q As String = " SELECT *  FROM  i_deliveryservice  " &
                              " WHERE cmp_id = " & g_Cmp_ID.ToString & " order by ds_showorder "
            If Not myCon.State = ConnectionState.Open Then
                myCon.Open()
            End If
            Using Cmd As MySqlCommand = New MySqlCommand(q, myCon)
                Dim rdr As MySqlDataReader = Cmd.ExecuteReader
                If Not rdr.HasRows Then
                    WriteLog(" Download_DeliveryService.   No data")
                Else
                    Using Cmd2 As OleDbCommand = New OleDbCommand
                        Cmd2.Connection = g_RPSCon
                        Cmd2.CommandText = "delete from rps_deliveryservice;     "
                        Cmd2.ExecuteNonQuery()
                        Dim iQuery As String =
                              "INSERT INTO rps_deliveryservice (ds_id, ds_name, ds_showorder )  " &
                              "VALUES(@ds_id, @ds_name, @ds_showorder )"
                        While rdr.Read
                            Try
                                ' Lets pending window messages run between rows to keep the UI
                                ' responsive. This can also run other event handlers while the
                                ' server reader is still open.
                                Application.DoEvents()

                                Cmd2.Connection = g_RPSCon
                                Cmd2.CommandText = iQuery
                                Cmd2.Parameters.Clear()
                                Cmd2.Parameters.AddWithValue("@ds_id", rdr("ds_id"))
                                Cmd2.Parameters.AddWithValue("@ds_name", rdr("ds_name").ToString)
                                Cmd2.Parameters.AddWithValue("@ds_showorder", rdr("ds_showorder"))
                                Dim RC As Integer = Cmd2.ExecuteNonQuery()
                            Catch ex As Exception
                                WriteLog("! Download_DeliveryService.  1 " & ex.Message)
                            End Try
                        End While
                    End Using
                End If
                rdr.Close()
            End Using
            WriteLog("Exiting Download_DeliveryService gracefully  ")
        Catch ex As Exception
            WriteLog("! Exiting Download_DeliveryService.   " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces local rps_instructions with the company's instructions, sorted by their text
    ''' ("order by 2" is si_detail), and stores si_detail in si_Name. It closes and reopens myCon
    ''' first, which needs the connection string set by an earlier ConnectToMySql. Its log lines use
    ''' the Download_Category labels.
    ''' </summary>
    Public Sub Download_Instructions()
        Try
            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Download_Category")
            Dim q As String = " SELECT si_id, si_detail FROM  i_instruction  " &
                              " WHERE cmp_id = " & g_Cmp_ID.ToString & " order by 2 "
            myCon.Close()
            myCon.Open()
            Using Cmd As MySqlCommand = New MySqlCommand(q, myCon)
                Dim rdr As MySqlDataReader = Cmd.ExecuteReader
                If Not rdr.HasRows Then
                    WriteLog(" Download_instructions.   No data")
                Else
                    Using Cmd2 As OleDbCommand = New OleDbCommand
                        Cmd2.Connection = g_RPSCon
                        Cmd2.CommandText = "delete from rps_instructions;     "
                        Cmd2.ExecuteNonQuery()
                        Dim iQuery As String =
                              "INSERT INTO rps_instructions (si_ID, si_Name )  " &
                              "VALUES(@si_id, @si_name )"
                        While rdr.Read
                            Try
                                Application.DoEvents()

                                Cmd2.Connection = g_RPSCon
                                Cmd2.CommandText = iQuery
                                Cmd2.Parameters.Clear()
                                Cmd2.Parameters.AddWithValue("@si_id", rdr("si_id"))
                                Cmd2.Parameters.AddWithValue("@si_name", rdr("si_detail").ToString)
                                Dim RC As Integer = Cmd2.ExecuteNonQuery()
                            Catch ex As Exception
                                WriteLog("! Download_instructions.  1 " & ex.Message)
                            End Try
                        End While
                    End Using
                End If
                rdr.Close()
            End Using
            WriteLog("Exiting Download_category gracefully  ")
        Catch ex As Exception
            WriteLog("! Exiting Download_category.   " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds local rps_DeliveryMan from all employees in the server's e_emp table, optionally
    ''' with photos. With p_WithPics, each employee's dm_&lt;emp_id&gt;.jpg is fetched from the
    ''' server image path into the TmpImage folder. The local copy, or __NoImage.jpg when none
    ''' exists, is re-encoded as JPEG bytes and stored in DM_pic. DM_ID takes emp_code, and a
    ''' completion message ends the run.
    ''' </summary>
    Public Sub Download_DeliveryMan(p_WithPics As Boolean)
        Dim remoteFile As String
        Dim localFile As String
        Try
            WriteLog("---------------------------------------------------------")
            WriteLog("Entering Download_DeliveryMan ")
            Dim q As String = "Select emp_code, emp_id , emp_Name, emp_designation " &
                              "  from e_emp   "
            If Not myCon.State = ConnectionState.Open Then
                myCon.Open()
            End If
            WriteLog("download_Deliveryman       server connected")

            Using Cmd As MySqlCommand = New MySqlCommand(q, myCon)
                Dim rdr As MySqlDataReader = Cmd.ExecuteReader
                If Not rdr.HasRows Then
                    WriteLog(" Download_DeliveryMan.   No data")
                Else
                    WriteLog("deleting DM")
                    Using Cmd2 As OleDbCommand = New OleDbCommand
                        Cmd2.Connection = g_RPSCon
                        Cmd2.CommandText = " delete from rps_Deliveryman;   "
                        Cmd2.ExecuteNonQuery()
                        Dim iQuery As String =
                              "INSERT INTO rps_DeliveryMan (DM_ID,   DM_Name, DM_pic, dm_employee)  " &
                              "VALUES(@dm_id, @dm_name,  @img, @dm_employee )"
                        Dim lImage As Byte()
                        While rdr.Read
                            WriteLog("downloading  " & rdr("emp_id"))
                            Try
                                Application.DoEvents()
                                If p_WithPics Then
                                    Try

                                        Dim mWebClient As New WebClient()
                                        localFile = Application.StartupPath & "\TmpImage\dm_" & rdr("emp_id") & ".jpg"
                                        remoteFile = IIf(myServerImagePath.StartsWith("http"), "", "http://") & myServerImagePath & "dm_" & rdr("emp_id") & ".jpg"
                                        mWebClient.DownloadFile(remoteFile, localFile)
                                    Catch ex As Exception
                                        WriteLog("dm-5   " & ex.Message)
                                    End Try
                                    ' Only the path's existence is checked. A file left by an
                                    ' earlier run is used when this run's download fails.
                                    If File.Exists(localFile) Then
                                        lImage = ImageToStream(localFile)
                                    Else
                                        lImage = ImageToStream(Application.StartupPath & "\__NoImage.jpg")
                                    End If

                                Else
                                    Try
                                        lImage = ImageToStream(Application.StartupPath & "\__NoImage.jpg")
                                    Catch exv As Exception
                                        WriteLog("I-5B   " & exv.Message)
                                    End Try

                                End If

                                Cmd2.Connection = g_RPSCon
                                Cmd2.CommandText = iQuery

                                Cmd2.Parameters.Clear()
                                Cmd2.Parameters.AddWithValue("@dm_id", rdr("emp_code"))
                                Cmd2.Parameters.AddWithValue("@dm_name", rdr("emp_name").ToString)
                                Cmd2.Parameters.AddWithValue("@img", lImage)
                                ' Designation 3 is stored as 0 and every other designation as 1.
                                Cmd2.Parameters.AddWithValue("@dm_employee", (IIf(rdr("emp_designation") = 3, 0, 1)))

                                Dim RC As Integer = Cmd2.ExecuteNonQuery()
                            Catch ex As Exception
                                WriteLog("! Download_DeliveryMan.  1 " & ex.Message)
                            End Try
                        End While
                    End Using
                End If
                rdr.Close()
            End Using
            WriteLog("Exiting Download_DeliveryMan gracefully  ")
            MsgBox("Completed")
        Catch ex As Exception
            WriteLog("! Exiting Download_DeliveryMan.   " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Re-encodes an in-memory Image as JPEG bytes. It tries up to five times, with the counter
    ''' running from 0 to 4, and returns an empty array when every attempt fails. All attempts write
    ''' into the same stream.
    ''' </summary>
    Public Function ImageToStream2(fileName As Image) As Byte()
        Dim Ms As New MemoryStream
        Dim SaveImageCounter As Short = 0
        Do Until SaveImageCounter > 4
            Try
                Dim bImage As Bitmap = New Bitmap(fileName)
                bImage.Save(Ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                Exit Do
            Catch ex As Exception
                SaveImageCounter += 1
            End Try
        Loop
        Return Ms.ToArray()
    End Function
    ''' <summary>
    ''' Same retry scheme for an image file. The whole file is read into memory first, so the Bitmap
    ''' does not keep the file open afterwards. A missing or unreadable file gives an empty array
    ''' after five attempts.
    ''' </summary>
    Public Function ImageToStream(fileName As String) As Byte()
        Dim Ms As New MemoryStream
        Dim SaveImageCounter As Short = 0
        Do Until SaveImageCounter > 4
            Try
                ' Read through System.IO, which takes the "\" paths on every platform.
                Dim bImage As Bitmap = New Bitmap(New MemoryStream(File.ReadAllBytes(fileName)))
                bImage.Save(Ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                Exit Do
            Catch ex As Exception
                SaveImageCounter += 1
            End Try
        Loop
        Return Ms.ToArray()
    End Function
    ''' <summary>
    ''' Spells an Integer by ranges, using word tables for 1 to 19 and for the tens. Remainders and
    ''' leading groups are passed to NumberToText, not back to this function. For 45 the tens index
    ''' is 45 \ 10 - 2 = 2, which gives "Forty", and 5 is handed on. Zero returns an empty string.
    ''' </summary>
    Public Function xNumberToText(ByVal n As Integer) As String
        Select Case n
            Case 0
                Return ""
            Case 1 To 19
                Dim arr() As String = {"One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
                Return arr(n - 1) & " "
            Case 20 To 99
                Dim arr() As String = {"Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}
                Return arr(n \ 10 - 2) & " " & NumberToText(n Mod 10)
            Case 100 To 199
                Return "One Hundred " & NumberToText(n Mod 100)
            Case 200 To 999
                Return NumberToText(n \ 100) & "Hundreds " & NumberToText(n Mod 100)
            Case 1000 To 1999
                Return "One Thousand " & NumberToText(n Mod 1000)
            Case 2000 To 999999
                Return NumberToText(n \ 1000) & "Thousands " & NumberToText(n Mod 1000)
            Case 1000000 To 1999999
                Return "One Million " & NumberToText(n Mod 1000000)
            Case 1000000 To 999999999
                Return NumberToText(n \ 1000000) & "Millions " & NumberToText(n Mod 1000000)
            Case 1000000000 To 1999999999
                Return "One Billion " & NumberToText(n Mod 1000000000)
            Case Else
                Return NumberToText(n \ 1000000000) & "Billion " & NumberToText(n Mod 1000000000)
        End Select
    End Function
    ''' <summary>
    ''' Reports whether the logged-in user holds a right on the object whose o_tag equals p_Object
    ''' written as text. p_Right picks the column by suffix: "" reads ur_Value and "2" reads
    ''' ur_Value2. The first matching row decides. A null value, no row, or any error such as an
    ''' unknown column gives False.
    ''' </summary>
    Public Function getRights(ByVal p_Object As Long, p_Right As String) As Boolean
        Try
            Dim q As String
            q = "Select ur_Value" & p_Right & " from acs_userrights inner join acs_users on acs_users.u_id = acs_userrights.u_id inner join acs_objects on acs_objects.o_id = acs_userrights.or_id where acs_objects.o_tag = '" & p_Object.ToString & "' and u_loginname = @u_loginname"
            Using cmd As OleDbCommand = New OleDbCommand(q, g_RPSCon)
                cmd.Parameters.AddWithValue("@u_loginname", If(g_User_LoginName, ""))
                Dim Rdr As OleDbDataReader = cmd.ExecuteReader
                If Rdr.HasRows Then
                    While Rdr.Read
                        Return CType(IIf(IsDBNull(Rdr(0)), False, Rdr(0)), Boolean)
                    End While
                Else
                    Return False
                End If
            End Using
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies the file only if it exists and confirms with a message box. File.Copy without the
    ''' overwrite flag fails when the target exists, and that failure is silent like every other one
    ''' here.
    ''' </summary>
    Public Sub CopyDBFile(ByVal FileToCopy As String, newcopy As String)
        Try
            If File.Exists(FileToCopy) Then
                File.Copy(FileToCopy, newcopy)
                MsgBox("File Copied")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Spells an amount in English words ending in "Riyals", with a decimal part spelled as
    ''' "Cents". It recurses three digits at a time from the left, with nSet as the number of
    ''' three-digit groups. The leading group is spelled with its scale word, and the remainder is
    ''' passed on with the words so far in wAmount. When the integer part reaches zero, the decimals
    ''' are rounded to two places, multiplied by 100 and spelled the same way. Non-numeric input
    ''' returns a message, and any exception returns "!#ERROR_ENCOUNTERED".
    ''' </summary>
    Public Function NumberToText(ByVal nAmount As String, Optional wAmount As String = Nothing, Optional nSet As Object = Nothing) As String
        If Not IsNumeric(nAmount) Then Return "Please enter numeric values only."

        Dim nDec As String = String.Empty
        ' nDec keeps the point and its digits. "1234.50" gives nDec ".50", and the Replace below
        ' leaves nAmount as "1234".
        If InStr(nAmount, ".") <> 0 Then
            nDec = nAmount.Substring(nAmount.IndexOf("."))
        End If
        nAmount = Replace(nAmount, nDec, String.Empty, 1, -1)

        Try

            Dim nAmountTmp As Int64 = CLng(nAmount)

            If nAmountTmp > 0 Then
                ' Computes nSet as the length divided by 3, rounded up. Length 4 gives 1.33, which
                ' is above CLng(1.33) = 1, so nSet is 2. Length 3 gives exactly 1. Each call
                ' recomputes this from its own digits.
                nSet = IIf((nAmountTmp.ToString.Trim.Length / 3) > CLng(nAmountTmp.ToString.Trim.Length / 3), CLng(nAmountTmp.ToString.Trim.Length / 3) + 1, CLng(nAmountTmp.ToString.Trim.Length / 3))

                ' nMod is the leading group and nPow its place value. For "1234" with nSet 2, Left
                ' keeps 4 - 3 = 1 digit, so nMod is 1 and nPow is 1000.
                Dim nMod As Int64 = CLng(Left(nAmountTmp.ToString.Trim, nAmountTmp.ToString.Trim.Length - ((nSet - 1) * 3)))
                Dim nPow As Int64 = CLng(10 ^ ((nSet - 1) * 3))

                Dim NWord1() As String = New String() {"", "One", "Two", "Three", "Four",
                        "Five", "Six", "Seven", "Eight", "Nine"}

                Dim NWord2() As String = New String() {"", "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}

                Dim NWord3() As String = New String() {"", "Ten", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}

                Dim NWord4() As String = New String() {"", "", "Thousand", "Million", "Billion", "Trillion", "Quadrillion", "Quintillion"}

                nAmountTmp = nMod

                ' Splits the group into hundreds, tens and units: 234 gives c = 2, t = 3, u = 4.
                Dim c As Integer = nAmountTmp \ 100
                nAmountTmp = nAmountTmp Mod 100
                Dim t As Integer = nAmountTmp \ 10
                nAmountTmp = nAmountTmp Mod 10
                Dim u As Integer = nAmountTmp \ 1

                If c > 0 Then
                    wAmount = wAmount & NWord1(c) & " Hundred "
                End If

                If t > 0 Then
                    ' Teens use NWord2, so 15 gives "Fifteen". An exact 10 falls through to NWord3
                    ' and gives "Ten".
                    If t = 1 And u > 0 Then
                        wAmount = wAmount & NWord2(u) & " "
                    Else
                        ' A hyphen joins tens and units when units are present, so 34 gives
                        ' "Thirty-Four" and 30 gives "Thirty ".
                        wAmount = wAmount & NWord3(t) & IIf(u > 0, "-", " ")
                        If u > 0 Then
                            wAmount = wAmount & NWord1(u) & " "
                        End If
                    End If
                Else
                    If u > 0 Then
                        wAmount = wAmount & NWord1(u) & " "
                    End If
                End If

                ' Adds the scale word for this group. NWord4(2) is "Thousand", while entries 0 and
                ' 1 are empty, so the last group adds only a space.
                wAmount = wAmount & NWord4(nSet) & " "

                ' Traced: "1234.50" yields "One Thousand ", then recurses on "234.50", which adds
                ' "Two Hundred Thirty-Four ", then on "0.50".
                wAmount = NumberToText(CStr(CLng(nAmount) - (nMod * nPow)).Trim & nDec, wAmount, nSet - 1)

            Else
                ' Once the integer part is zero, the decimals are joined back, so "0" plus ".50"
                ' becomes "0.50" and Val gives 0.5.
                If Val(nAmount) = 0 Then
                    nAmount = nAmount & nDec
                    nDec = String.Empty
                End If

                ' 0.5 rounds to 0.5, and times 100 gives 50. This is spelled after "...
                ' Thirty-Four Riyals And ", so the whole example ends as "One Thousand Two Hundred
                ' Thirty-Four Riyals And Fifty Cents".
                If Math.Round(Val(nAmount), 2) * 100 > 0 Then
                    wAmount = Trim(NumberToText(CStr(Math.Round(Val(nAmount), 2) * 100), If(wAmount, "").Trim & " Riyals And ", 1)) & " Cents"
                End If
            End If
        Catch ex As Exception
            WriteLog("Convert Numbers To Words: " & ex.Message)
            Return "!#ERROR_ENCOUNTERED"
        End Try


        If IsNothing(wAmount) Then
            wAmount = String.Empty
        Else
            ' Adds " Riyals" only when the text does not contain it yet, so the nested calls add
            ' the word once. "1000" ends as "One Thousand Riyals".
            wAmount = CStr(IIf(InStr(wAmount.Trim.ToLower, "riyals") <> 0, wAmount.Trim, (wAmount.Trim & " Riyals")))
        End If
        Return wAmount

    End Function
    ''' <summary>
    ''' Returns one machine identifier chosen by pWhat. "pcname" gives the machine name, and "mac"
    ''' the physical addresses of all network interfaces joined by ", ". "mbs" gives the baseboard
    ''' serial from WMI, and "hdds" the first physical-media serial with spaces removed. Each lookup
    ''' returns "" on error, and any other key returns "x". Upload_PCInfo uses pcname, mbs and hdds
    ''' to identify this machine on the server.
    ''' </summary>
    Public Function PC_GetHWInfo(pWhat As String) As String
        If pWhat = "pcname" Then
            Try
                Return Environment.MachineName
            Catch ex As Exception
                Return ""

            End Try
        ElseIf pWhat = "mac" Then   ' if requesting all MACs
            Try

                Dim macString As String = String.Empty
                Dim cnt As Int16 = 1

                For Each nic As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                    ' cnt suppresses the separator before the first entry, so two interfaces give
                    ' "A, B". Each address is written as hex digits without separators, and an
                    ' interface with no address adds an empty entry.
                    macString &= IIf(cnt = 1, "", ", ") & String.Format("{0} ", nic.GetPhysicalAddress()).Trim
                    cnt += 1
                Next

                Return macString
            Catch ex As Exception
                Return ""
            End Try
        ElseIf pWhat = "mbs" Then
            Try

                Dim searcher As New  _
                ManagementObjectSearcher("Select * From Win32_BaseBoard")
                Dim queryCollection As ManagementObjectCollection = searcher.Get()
                Dim tstr As String = ""
                For Each m As  _
                ManagementObject In queryCollection
                    ' When WMI reports several boards, each one overwrites tstr, so the last
                    ' serial is returned.
                    tstr = m("SerialNumber").ToString
                Next
                Return tstr
            Catch ex As Exception
                Return ""
            End Try
        ElseIf pWhat = "hdds" Then
            Try


                Dim searcher As New  _
            ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")
                Dim y As Integer = 1
                Dim bret As String = ""
                For Each wmi_HD As ManagementObject In searcher.Get
                    Dim drivename As String
                    ' get the hard drive from collection
                    Dim hd As ManagementObject = wmi_HD

                    ' get the hardware serial no.
                    Try
                        drivename = hd("SerialNumber").ToString
                        ' y stops the copy after the first serial read. A disk whose serial cannot
                        ' be read is skipped and does not count as the first.
                        If y = 1 Then
                            bret = drivename
                            bret = bret.Replace(" ", "")
                            y += 1
                        End If
                    Catch ex As Exception

                    End Try
                Next
                Return bret
            Catch ex As Exception
                Return ""
            End Try
        Else
            Return "x"
        End If
    End Function
    ''' <summary>
    ''' Encrypts UTF-8 text with Rijndael using a 256-bit key and the default block size, in CBC
    ''' mode, and returns Base64. The key is derived by PasswordDeriveBytes from the fixed
    ''' passphrase and salt. Every setting here must stay identical in myDecrypt, which reverses
    ''' this function. GetServerCredentials depends on that pair to read the licence file.
    ''' </summary>
    Public Function myEncrypt(plainText As String) As String
        Dim passPhrase = "yourPassPhrase"        ' can be any string
        Dim saltValue = "mySaltValue"        ' can be any string
        Dim hashAlgorithm = "SHA1"             ' can be "MD5"
        Dim passwordIterations = 2                  ' can be any number
        Dim initVector = "@1B2c3D4e5F6g7H8" ' must be 16 bytes
        Dim keySize = 256                ' can be 192 or 128
        Dim initVectorBytes As Byte()
        Dim saltValueBytes As Byte()
        Dim plainTextBytes As Byte()
        Dim derivedPassword As Byte()
        Dim symmetricKey As ICryptoTransform

        ' Convert strings defining encryption key characteristics into byte
        ' arrays. Let us assume that strings only contain ASCII codes.
        ' If strings include Unicode characters, use Unicode, UTF7, or UTF8
        ' encoding.
        initVectorBytes = Text.Encoding.ASCII.GetBytes(initVector)
        saltValueBytes = Text.Encoding.ASCII.GetBytes(saltValue)

        ' Convert our plaintext into a byte array.
        ' Let us assume that plaintext contains UTF8-encoded characters.
        plainTextBytes = Text.Encoding.UTF8.GetBytes(plainText)

        ' First, we must create a password, from which the key will be derived.
        ' This password will be generated from the specified passphrase and 
        ' salt value. The password will be created using the specified hash 
        ' algorithm. Password creation can be done in several iterations.
        Dim password = New PasswordDeriveBytes(passPhrase,
                                               saltValueBytes,
                                               hashAlgorithm,
                                               passwordIterations)

        ' Use the password to generate pseudo-random bytes for the encryption
        ' key. Specify the size of the key in bytes (instead of bits).
        derivedPassword = password.GetBytes(keySize \ 8)

        ' Create uninitialized Rijndael encryption object.
        Dim symmetricAlgorithm = New RijndaelManaged()

        ' It is reasonable to set encryption mode to Cipher Block Chaining
        ' (CBC). Use default options for other symmetric key parameters.
        symmetricAlgorithm.Mode = CipherMode.CBC

        ' Generate encryptor from the existing key bytes and initialization 
        ' vector. Key size will be defined based on the number of the key 
        ' bytes.
        symmetricKey = symmetricAlgorithm.CreateEncryptor(derivedPassword,
                                                          initVectorBytes)

        ' Define memory stream which will be used to hold encrypted data.
        Dim memoryStream = New IO.MemoryStream()

        ' Define cryptographic stream which writes encrypted data into it.
        Dim cipherStream = New CryptoStream(memoryStream,
                                            symmetricKey,
                                            CryptoStreamMode.Write)

        ' Start encrypting.
        cipherStream.Write(plainTextBytes, 0, plainTextBytes.Length)

        ' Finish encrypting.
        cipherStream.FlushFinalBlock()

        ' Convert our encrypted data from a memory stream into a byte array.
        Dim cipherTextBytes = memoryStream.ToArray()

        ' Close both streams.
        memoryStream.Close()
        ' The ciphertext was already copied out by ToArray, so the order in which the streams
        ' close does not change the result.
        cipherStream.Close()

        ' Convert encrypted data into a base64-encoded string.
        Dim cipherText = Convert.ToBase64String(cipherTextBytes)

        ' Return encrypted string.
        myEncrypt = cipherText
    End Function
    ''' <summary>
    ''' Reverses myEncrypt: Base64 decoding, the same key and IV derivation, CBC decryption and
    ''' UTF-8 decoding. Invalid Base64 or data encrypted with other settings throws to the caller.
    ''' Only the decryptedByteCount bytes returned by Read are turned into text, which drops the
    ''' unused tail of the buffer.
    ''' </summary>
    Public Function myDecrypt(cipherText As String) As String
        Dim passPhrase = "yourPassPhrase"        ' can be any string
        Dim saltValue = "mySaltValue"        ' can be any string
        Dim hashAlgorithm = "SHA1"             ' can be "MD5"
        Dim passwordIterations = 2                  ' can be any number
        Dim initVector = "@1B2c3D4e5F6g7H8" ' must be 16 bytes
        Dim keySize = 256                ' can be 192 or 128

        Dim initVectorBytes As Byte()
        Dim saltValueBytes As Byte()
        Dim cipherTextBytes As Byte()
        Dim derivedPassword As Byte()
        Dim symmetricKey As ICryptoTransform
        Dim memoryStream As MemoryStream
        Dim cipherStream As CryptoStream
        Dim plainTextBytes As Byte()
        Dim decryptedByteCount As Integer
        Dim plainText As String

        ' Convert strings defining encryption key characteristics into byte
        ' arrays. Let us assume that strings only contain ASCII codes.
        ' If strings include Unicode characters, use Unicode, UTF7, or UTF-8
        ' encoding.
        initVectorBytes = Text.Encoding.ASCII.GetBytes(initVector)
        saltValueBytes = Text.Encoding.ASCII.GetBytes(saltValue)

        ' Convert our ciphertext into a byte array.
        cipherTextBytes = Convert.FromBase64String(cipherText)

        ' First, we must create a password, from which the key will be 
        ' derived. This password will be generated from the specified 
        ' passphrase and salt value. The password will be created using
        ' the specified hash algorithm. Password creation can be done in
        ' several iterations.
        Dim password = New PasswordDeriveBytes(passPhrase,
                                               saltValueBytes,
                                               hashAlgorithm,
                                               passwordIterations)

        ' Use the password to generate pseudo-random bytes for the encryption
        ' key. Specify the size of the key in bytes (instead of bits).
        derivedPassword = password.GetBytes(keySize \ 8)

        ' Create uninitialized Rijndael encryption object.
        Dim symmetricAlgorithm = New RijndaelManaged()

        ' It is reasonable to set encryption mode to Cipher Block Chaining
        ' (CBC). Use default options for other symmetric key parameters.
        symmetricAlgorithm.Mode = CipherMode.CBC

        ' Generate decryptor from the existing key bytes and initialization 
        ' vector. Key size will be defined based on the number of the key 
        ' bytes.
        symmetricKey = symmetricAlgorithm.CreateDecryptor(derivedPassword,
                                                          initVectorBytes)

        ' Define memory stream which holds the encrypted data.
        memoryStream = New IO.MemoryStream(cipherTextBytes)

        ' Define cryptographic stream which reads and decrypts the data.
        cipherStream = New CryptoStream(memoryStream,
                                        symmetricKey,
                                        CryptoStreamMode.Read)

        ' Since at this point we don't know what the size of decrypted data
        ' will be, allocate the buffer long enough to hold ciphertext;
        ' plaintext is never longer than ciphertext.
        ReDim plainTextBytes(cipherTextBytes.Length - 1)

        ' Start decrypting.
        decryptedByteCount = cipherStream.Read(plainTextBytes,
                                               0,
                                               plainTextBytes.Length)

        ' Close both streams.
        memoryStream.Close()
        cipherStream.Close()

        ' Convert decrypted data into a string. 
        ' Let us assume that the original plaintext string was UTF8-encoded.
        plainText = Text.Encoding.UTF8.GetString(plainTextBytes,
                                                 0,
                                                 decryptedByteCount)

        ' Return decrypted string.
        myDecrypt = plainText

    End Function
    ''' <summary>
    ''' Reads the licence, from a file when pType is "file" and otherwise from pString itself. It
    ''' decrypts the licence and parses up to six fields, each encrypted separately, into the server
    ''' globals: server, user, password, database, image path and expiry. The image path is prefixed
    ''' with the server. Returns the expiry text, which Main parses as yyyyMMdd. A missing file
    ''' shows a message and passes empty text on to decryption.
    ''' </summary>
    Public Function GetServerCredentials(pString As String, pType As String) As String
        'Credentials stored in the license file are:
        '1) Server address
        '2) Username
        '3) Userpass
        '4) Server DB Name
        '5) Image path on the server
        '6) License expiry date
        Dim mS As String = ""
        If pType = "file" Then
            If File.Exists(pString) Then
                mS = File.ReadAllText(pString)
            Else
                MsgBox(IIf(g_Lang = "eng", "Invalid or non existant License", "ترخيص غير صالح أو غير موجود"))
            End If
        Else
            mS = pString
        End If
        Dim uS As String = ""
        ' After decryption, characters 3 and 4 hold the field count. Fields start at position 5,
        ' counting from 1, and each is a four-digit length followed by that many characters of
        ' encrypted value.
        Dim sIdx As Long = 5    'Start of Server Idx
        Dim snLen As Int16 = 0  ' String Number
        Dim cLen As Long = 0    ' Current Length
        uS = myDecrypt(mS)      'Decrypt first
        Try
            ' The two-character count converts implicitly to Int16, so "06" runs the loop for six
            ' fields.
            snLen = uS.Substring(2, 2)  'Total number of parameters
            For i As Int16 = 1 To snLen 'Total number of parameters
                ' Example: Mid(uS, 5, 4) = "0024" gives a length of 24, so the server value is
                ' Mid(uS, 9, 24). The next field then starts at 5 + 24 + 4 = 33.
                If i = 1 Then cLen = Mid(uS, sIdx, 4) 'Parameter val length
                If i = 1 Then myServer = myDecrypt(Mid(uS, sIdx + 4, cLen))
                If i = 1 Then sIdx = sIdx + cLen + 4

                If i = 2 Then cLen = Mid(uS, sIdx, 4) 'Parameter val length
                If i = 2 Then myUser = myDecrypt(Mid(uS, sIdx + 4, cLen))
                If i = 2 Then sIdx = sIdx + cLen + 4

                If i = 3 Then cLen = Mid(uS, sIdx, 4) 'Parameter val length
                If i = 3 Then myPass = myDecrypt(Mid(uS, sIdx + 4, cLen))
                If i = 3 Then sIdx = sIdx + cLen + 4

                If i = 4 Then cLen = Mid(uS, sIdx, 4) 'Parameter val length
                If i = 4 Then myDB = myDecrypt(Mid(uS, sIdx + 4, cLen))
                If i = 4 Then sIdx = sIdx + cLen + 4

                If i = 5 Then cLen = Mid(uS, sIdx, 4) 'Parameter val length
                ' The stored path is relative to the server, so the decrypted server is put in
                ' front of it.
                If i = 5 Then myServerImagePath = myServer & myDecrypt(Mid(uS, sIdx + 4, cLen))
                If i = 5 Then sIdx = sIdx + cLen + 4

                If i = 6 Then cLen = Mid(uS, sIdx, 4) 'Parameter val length
                If i = 6 Then myLicenseExpiry = (myDecrypt(Mid(uS, sIdx + 4, cLen)))
                If i = 6 Then sIdx = sIdx + cLen + 4


            Next
            ' With fewer than six fields this is still the starting value of myLicenseExpiry,
            ' today's date, so Main computes 0 days left.
            Return myLicenseExpiry
        Catch ex As Exception
            ' After the message, the function ends without a Return and yields Nothing. Main's
            ' ParseExact then fails, and that failure is only logged.
            MsgBox("GSC:" & ex.Message)
        End Try
    End Function
End Module
