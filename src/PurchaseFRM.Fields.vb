Imports System.Data.SqlClient
Imports System.Windows
Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data.MySqlClient


Partial Public Class PurchaseFRM
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim DS As New DataSet
    ' The last saved bill, for Print_BTN.
    Dim mLastSaleID As Long
    Dim mLastBillAmt As String = "0"
    Dim m_Rnd As New Random
    Dim x As New cPopulateCombo
    Public CLassSale As New RPOS.CLfrmSale1

    Dim btnItemFontSize As Long = 10
    Dim btnCatFontSize As Long = 14
    Public g_SecondTax As Long = 0
    Dim g_RunEventCode As Boolean = True

    Dim Cust_Adapter = New SqlDataAdapter
    Dim Cust_DS = New DataSet
    Dim Cust_BS = New BindingSource
    ' The customer filters set bsCust: it is the grid's Cust_BS.
    Dim bsCust As BindingSource = Cust_BS

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, never from the finalizer, where
            ' they may already be finalized.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is always disposed, even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
