' The report classes built into the program, one per report layout that the Cached* wrappers
' and ShortKeyReport.Designer.vb create with New. Each only names its layout file; the report
' engine stand-in (stubs/CrystalReports) keeps that name and the data the program gives it.
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The constructor sets ResourceName when New runs, before a caller can bind data or print. The
''' string repeats the class name plus ".rpt", and nothing ties the two together, so renaming either
''' one means changing both.
''' </summary>
Public Class Coupon
    Inherits ReportClass
    Public Sub New()
        ResourceName = "Coupon.rpt"
    End Sub
End Class

''' <summary>
''' The DALLATEC2 layouts are three separate classes, so a caller picks one by constructing that
''' class, not by passing a name.
''' </summary>
Public Class DALLATEC2_OPrint
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DALLATEC2_OPrint.rpt"
    End Sub
End Class

Public Class DALLATEC2_Presale
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DALLATEC2_Presale.rpt"
    End Sub
End Class

''' <summary>
''' The lowercase "salereturn" is copied exactly into the string; keep the case in step if the class
''' is renamed.
''' </summary>
Public Class DALLATEC2_salereturn
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DALLATEC2_salereturn.rpt"
    End Sub
End Class

Public Class DALSANO_TaxBillCoupon
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DALSANO_TaxBillCoupon.rpt"
    End Sub
End Class

Public Class DALSANO_salereturn
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DALSANO_salereturn.rpt"
    End Sub
End Class

''' <summary>
''' DAR_CPV and DAR_CRV are two distinct layouts; constructing one never loads the other.
''' </summary>
Public Class DAR_CPV
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DAR_CPV.rpt"
    End Sub
End Class

Public Class DAR_CRV
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DAR_CRV.rpt"
    End Sub
End Class

Public Class DAR_OPrint
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DAR_OPrint.rpt"
    End Sub
End Class

Public Class DAR_TaxBill
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DAR_TaxBill.rpt"
    End Sub
End Class

''' <summary>
''' DayClosing and DayClosingA through DayClosingD are five separate report classes. They are
''' distinct from frmDayClosing, which the Screens menu opens with Show.
''' </summary>
Public Class DayClosing
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DayClosing.rpt"
    End Sub
End Class

Public Class DayClosingA
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DayClosingA.rpt"
    End Sub
End Class

Public Class DayClosingB
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DayClosingB.rpt"
    End Sub
End Class

Public Class DayClosingC
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DayClosingC.rpt"
    End Sub
End Class

Public Class DayClosingD
    Inherits ReportClass
    Public Sub New()
        ResourceName = "DayClosingD.rpt"
    End Sub
End Class

''' <summary>
''' FRU_CPV and FRU_CRV follow the same pair pattern as DAR_CPV and DAR_CRV, each with its own file
''' name.
''' </summary>
Public Class FRU_CPV
    Inherits ReportClass
    Public Sub New()
        ResourceName = "FRU_CPV.rpt"
    End Sub
End Class

Public Class FRU_CRV
    Inherits ReportClass
    Public Sub New()
        ResourceName = "FRU_CRV.rpt"
    End Sub
End Class

''' <summary>
''' HAN_TaxBillA4b and HAN_taxbillA4 differ in case as well as in the trailing b. Each string keeps
''' its own class's casing.
''' </summary>
Public Class HAN_TaxBillA4b
    Inherits ReportClass
    Public Sub New()
        ResourceName = "HAN_TaxBillA4b.rpt"
    End Sub
End Class

Public Class HAN_taxbillA4
    Inherits ReportClass
    Public Sub New()
        ResourceName = "HAN_taxbillA4.rpt"
    End Sub
End Class

Public Class HAWAS_Presale
    Inherits ReportClass
    Public Sub New()
        ResourceName = "HAWAS_Presale.rpt"
    End Sub
End Class

Public Class HAWAS_TaxBill
    Inherits ReportClass
    Public Sub New()
        ResourceName = "HAWAS_TaxBill.rpt"
    End Sub
End Class

''' <summary>
''' HAWAS_TaxBillA4b and HAWAS_taxbillA4 repeat the HAN casing split, so both spellings must be kept
''' as written.
''' </summary>
Public Class HAWAS_TaxBillA4b
    Inherits ReportClass
    Public Sub New()
        ResourceName = "HAWAS_TaxBillA4b.rpt"
    End Sub
End Class

Public Class HAWAS_taxbillA4
    Inherits ReportClass
    Public Sub New()
        ResourceName = "HAWAS_taxbillA4.rpt"
    End Sub
End Class

''' <summary>
''' ItemDetails, ItemDetails3c and ItemDetails_AR are three separate layouts, and the suffix is part
''' of both the class name and the file name.
''' </summary>
Public Class ItemDetails
    Inherits ReportClass
    Public Sub New()
        ResourceName = "ItemDetails.rpt"
    End Sub
End Class

Public Class ItemDetails3c
    Inherits ReportClass
    Public Sub New()
        ResourceName = "ItemDetails3c.rpt"
    End Sub
End Class

Public Class ItemDetails_AR
    Inherits ReportClass
    Public Sub New()
        ResourceName = "ItemDetails_AR.rpt"
    End Sub
End Class

Public Class OTTOMANS_OPrint
    Inherits ReportClass
    Public Sub New()
        ResourceName = "OTTOMANS_OPrint.rpt"
    End Sub
End Class

Public Class OTTOMANS_TaxBill
    Inherits ReportClass
    Public Sub New()
        ResourceName = "OTTOMANS_TaxBill.rpt"
    End Sub
End Class

Public Class OTTOMANS_salereturn
    Inherits ReportClass
    Public Sub New()
        ResourceName = "OTTOMANS_salereturn.rpt"
    End Sub
End Class

Public Class PA_OPrint
    Inherits ReportClass
    Public Sub New()
        ResourceName = "PA_OPrint.rpt"
    End Sub
End Class

Public Class PA_Presale
    Inherits ReportClass
    Public Sub New()
        ResourceName = "PA_Presale.rpt"
    End Sub
End Class

''' <summary>
''' The PRS prefix appears on two classes, PRS_VAT_TaxBillCoupon and PRS_salereturn, each naming a
''' different file.
''' </summary>
Public Class PRS_VAT_TaxBillCoupon
    Inherits ReportClass
    Public Sub New()
        ResourceName = "PRS_VAT_TaxBillCoupon.rpt"
    End Sub
End Class

Public Class PRS_salereturn
    Inherits ReportClass
    Public Sub New()
        ResourceName = "PRS_salereturn.rpt"
    End Sub
End Class

Public Class Prince_TaxBillCouponX
    Inherits ReportClass
    Public Sub New()
        ResourceName = "Prince_TaxBillCouponX.rpt"
    End Sub
End Class

Public Class RTI_TaxBillCoupon
    Inherits ReportClass
    Public Sub New()
        ResourceName = "RTI_TaxBillCoupon.rpt"
    End Sub
End Class

Public Class ReturnSub
    Inherits ReportClass
    Public Sub New()
        ResourceName = "ReturnSub.rpt"
    End Sub
End Class

Public Class SEL_TaxBill
    Inherits ReportClass
    Public Sub New()
        ResourceName = "SEL_TaxBill.rpt"
    End Sub
End Class

Public Class SELNEMEX_TaxBill
    Inherits ReportClass
    Public Sub New()
        ResourceName = "SELNEMEX_TaxBill.rpt"
    End Sub
End Class

''' <summary>
''' The mixed case of SelraNor is carried into the string unchanged.
''' </summary>
Public Class SelraNor_salereturn
    Inherits ReportClass
    Public Sub New()
        ResourceName = "SelraNor_salereturn.rpt"
    End Sub
End Class

''' <summary>
''' SK_Hold and SK_Hold_ar differ only by the suffix, and each constructor names its own file.
''' </summary>
Public Class SK_Hold
    Inherits ReportClass
    Public Sub New()
        ResourceName = "SK_Hold.rpt"
    End Sub
End Class

Public Class SK_Hold_ar
    Inherits ReportClass
    Public Sub New()
        ResourceName = "SK_Hold_ar.rpt"
    End Sub
End Class

Public Class TORLERA_Presale
    Inherits ReportClass
    Public Sub New()
        ResourceName = "TORLERA_Presale.rpt"
    End Sub
End Class

Public Class TORLERA_TaxBillCoupon
    Inherits ReportClass
    Public Sub New()
        ResourceName = "TORLERA_TaxBillCoupon.rpt"
    End Sub
End Class

''' <summary>
''' A leading underscore followed by letters is a legal VB identifier. The string keeps both the
''' leading underscore and the double one in the middle.
''' </summary>
Public Class _taxbillA4__security
    Inherits ReportClass
    Public Sub New()
        ResourceName = "_taxbillA4__security.rpt"
    End Sub
End Class

Public Class rptCPV_AR
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rptCPV_AR.rpt"
    End Sub
End Class

Public Class rptInvoice
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rptInvoice.rpt"
    End Sub
End Class

Public Class rptJOBS
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rptJOBS.rpt"
    End Sub
End Class

Public Class rptJobRcpt
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rptJobRcpt.rpt"
    End Sub
End Class

Public Class rptSaleReportStoreWise
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rptSaleReportStoreWise.rpt"
    End Sub
End Class

Public Class rptTax
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rptTax.rpt"
    End Sub
End Class

Public Class rptTax2
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rptTax2.rpt"
    End Sub
End Class

Public Class rptTax3
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rptTax3.rpt"
    End Sub
End Class

''' <summary>
''' rptTax3Access and rptTax3AccessV2 are separate classes beside rptTax3; choosing between them
''' means constructing the other class.
''' </summary>
Public Class rptTax3Access
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rptTax3Access.rpt"
    End Sub
End Class

Public Class rptTax3AccessV2
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rptTax3AccessV2.rpt"
    End Sub
End Class

Public Class rptV
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rptV.rpt"
    End Sub
End Class

''' <summary>
''' The rpt_Sale_ classes mix suffixes (D_N1_AR, N1, N2_AR, N4_AR). Each string must match its class
''' exactly, underscores included.
''' </summary>
Public Class rpt_Sale_D_N1_AR
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rpt_Sale_D_N1_AR.rpt"
    End Sub
End Class

Public Class rpt_Sale_N1
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rpt_Sale_N1.rpt"
    End Sub
End Class

Public Class rpt_Sale_N2_AR
    Inherits ReportClass
    Public Sub New()
        ResourceName = "rpt_Sale_N2_AR.rpt"
    End Sub
End Class

Public Class rpt_Sale_N4_AR
    Inherits ReportClass
    Public Sub New()
        ' Like every class here, this one adds no members beyond the constructor, so the data
        ' source and printer are set by the caller after New.
        ResourceName = "rpt_Sale_N4_AR.rpt"
    End Sub
End Class
