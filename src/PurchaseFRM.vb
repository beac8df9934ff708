' Declares the fields of a Windows Forms entry screen: letter and function-key labels, product
' search boxes, party and payment inputs, action buttons, per-tab control arrays, and decimal
' totals for splitting a bill across payment types. The file holds only declarations, so every
' field starts at its type's default value until it is assigned.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports RPOS.NetworkAPIs
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Management
Imports RPOS.CLS
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PurchaseFRM
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this class's methods attach to these labels' events through Handles clauses,
    ''' and assigning a new label instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents KeyF_LBL As Label
    Friend WithEvents KeyG_LBL As Label
    Friend WithEvents KeyH_LBL As Label
    Friend WithEvents KeyI_LBL As Label
    Friend WithEvents KeyJ_LBL As Label
    Friend WithEvents KeyK_LBL As Label
    Friend WithEvents KeyL_LBL As Label
    Friend WithEvents KeyM_LBL As Label
    Friend WithEvents KeyN_LBL As Label
    Friend WithEvents KeyO_LBL As Label
    Friend WithEvents KeyP_LBL As Label
    Friend WithEvents KeyQ_LBL As Label
    Friend WithEvents KeyR_LBL As Label
    Friend WithEvents KeyS_LBL As Label
    Friend WithEvents KeyT_LBL As Label
    Friend WithEvents KeyU_LBL As Label
    Friend WithEvents KeyV_LBL As Label
    Friend WithEvents KeyW_LBL As Label
    Friend WithEvents KeyX_LBL As Label
    Friend WithEvents KeyY_LBL As Label
    Friend WithEvents KeyZ_LBL As Label
    Friend WithEvents KeyF3_LBL As Label
    Friend WithEvents KeyF2_LBL As Label
    Friend WithEvents KeyF1_LBL As Label
    Friend WithEvents ItemList_DGV As DataGridView
    Friend WithEvents ClearFilter_BTN As Button
    Friend WithEvents ProdSearch_LBL As Label
    Friend WithEvents SearchCode_TXT As TextBox
    Friend WithEvents BarcodeSearch_LBL As Label
    Friend WithEvents SearchName_TXT As TextBox
    Friend WithEvents Rps_CustomerBindingSource As BindingSource
    Friend WithEvents Panel3 As Panel
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Party_CMB As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents NewParty_TXT As Label
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents Save_BTN As Button
    Friend WithEvents NKP_RcvdAmt_BTN As Button
    Friend WithEvents txtPaidCash As TextBox
    Friend WithEvents txtPaidVoucher As TextBox
    Friend WithEvents tabSaleGrid As TabControl
    Friend WithEvents Customer_BTN As Button
    Friend WithEvents NewCust_BTN As Button
    Friend WithEvents Hold_BTN As Button
    Friend WithEvents EditSale_TXT As TextBox
    Friend WithEvents SaleReturn_BTN As Button
    Friend WithEvents lblSelectedItem_ID As Label
    Friend WithEvents Print_BTN As Button

    Dim fouse As String

    'for split bill
    Dim mBillNetPayable As Decimal
    Dim mCustomerAmount As Decimal
    Dim mTotalAmt As Decimal    'from reloadstore
    ''' <summary>
    ''' Each payment-type amount is a Decimal, so a value such as 0.10 is held exactly in base ten,
    ''' and each amount starts at zero until assigned.
    ''' </summary>
    Dim mCashAmt As Decimal
    Dim mCardAmt As Decimal
    Dim mChequeAmt As Decimal
    Dim mAccountAmt As Decimal
    Dim mBankAmt As Decimal
    Dim mVoucherAmt As Decimal

    ''' <summary>
    ''' These arrays are declared without bounds, so they are Nothing until they are created with
    ''' ReDim or assignment, and indexing one first raises a NullReferenceException.
    ''' </summary>
    Private BtnTable() As Button
    Private DGV() As DataGridView

    Private pnlCustomer_() As Panel
    Private btn_SearchCust_() As Button
    Private cmbCust_ID_() As ComboBox

    Private lblCustAddress_() As Label

    Private pnlDiscount_() As Panel
    Private btnReceivePayment_() As Button
    Private btnDisc100_() As Button
    Private btnDiscAmt_() As Button

    Private lblTotalAmount_() As Label
    'Bill Discount per slide
    Private txtBillDiscountPercent_() As TextBox
    Private txtBillDiscount_() As TextBox
    ''' <summary>
    ''' Unlike the neighbouring arrays, this one is Public, so code outside the form can read or
    ''' replace the net-payable labels.
    ''' </summary>
    Public lblbillNetPayable_() As Label
    ''' <summary>
    ''' This field starts as Nothing rather than an empty string. VB's = operator treats Nothing as
    ''' equal to "", but calling .Equals on this field would throw.
    ''' </summary>
    Public g_Sale_Infocus As String

    ''' <summary>
    ''' This is a Public Integer that starts at 0, and any other class can read or set it directly.
    ''' </summary>
    Public mSelectedTAb As Integer

    '=============have to remove this because form now not a inside partial form

    '=============================================================================

    Dim mItemGroupStr As String

End Class
