' Shows a product picker: on load it reads enabled, non-extra items from rps_Item over the shared
' g_RPSCon connection into the in-memory DataSet DS and binds them to ItemList_DGV. Typing in the
' code or name box rebuilds a DataView row filter over that cached table, so searching never
' queries the database again. Choosing a row with the Select button or a double-click copies its
' Bar Code into SelectedCode and sets DialogResult to OK. The public mCancelled starts at 1, Load
' sets it to 0 and Cancel sets it back to 1 before closing.
Imports System.Data.OleDb
Public Class frmProdSearch
    Public CLassProdSearch As New CLProdSearch
    Dim mLastFocus As String = "itemname"
    Dim mFilter As String = ""
    Public mCancelled As Integer = 1

    Private Sub btn_Find_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub btn_SelectItem_Click(sender As Object, e As EventArgs)
        Me.Hide()
    End Sub

    Private Sub txtItem_ID_TextChanged(sender As Object, e As EventArgs)
        SetFilter()
    End Sub

    Private Sub btnShowHideKB_Click(sender As Object, e As EventArgs) Handles btnShowHideKB.Click
        ShowHideKB()
    End Sub
    ''' <summary>
    ''' Public so other code can toggle the on-screen keyboard group box as well as the button.
    ''' </summary>
    Public Sub ShowHideKB()
        gbKB.Visible = Not gbKB.Visible
        If gbKB.Visible Then
        Else
        End If

    End Sub
    Private Sub btnSPACE_KB_Click(sender As Object, e As EventArgs) Handles btnSPACE_KB.Click, btnPLUS_KB.Click,
        btnMINUS_KB.Click, btnA_KB.Click, btnB_KB.Click, btnC_KB.Click, btnD_KB.Click, btnE_KB.Click, btnF_KB.Click, btnG_KB.Click, btnH_KB.Click, btnI_KB.Click,
        btnJ_KB.Click, btnK_KB.Click, btnL_KB.Click, btnM_KB.Click, btnN_KB.Click, btnO_KB.Click, btnP_KB.Click, btnQ_KB.Click, btnR_KB.Click, btnS_KB.Click, btnT_KB.Click, btnU_KB.Click, btnV_KB.Click, btnW_KB.Click, btnX_KB.Click, btnY_KB.Click, btnZ_KB.Click,
        btn0_KB.Click, btn1_KB.Click, btn2_KB.Click, btn3_KB.Click, btn4_KB.Click, btn5_KB.Click, btn6_KB.Click, btn7_KB.Click, btn8_KB.Click, btn9_KB.Click
        Select Case mLastFocus
            Case "itemid"
                Exit Sub
            Case "itemname"
                Exit Sub
            Case "itemunit"
                Exit Sub
            Case "itembarcode"
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' The grid is filled before the language is applied, and mCancelled is cleared last, so 0
    ''' means Load ran through.
    ''' </summary>
    Private Sub frmProdSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Populate_ItemsDGV()
        SetLang(g_Lang)
        mCancelled = 0
    End Sub

    Private Item_Adapter As New OleDb.OleDbDataAdapter
    Private bsItem As New BindingSource
    Private Item_DS As New DataSet
    ''' <summary>
    ''' Holds the single table fetched at load, which SetFilter later wraps in a DataView.
    ''' </summary>
    Private DS As New DataSet

    Private Sub SetLang(p_Lang As String)
        ' Only the exact lowercase value "eng" selects English; any other value, including an
        ' empty one, gives the Arabic right-to-left layout.
        If p_Lang = "eng" Then
            btnCancel.Text = "Cancel"
            btn_Select.Text = "Select Item"
            btnShowHideKB.Text = "Keyboard"
            Me.Text = "Search Product"
            Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Else
            btnCancel.Text = "إلغاء"
            btn_Select.Text = "اختر البند"
            btnShowHideKB.Text = "لوحة المفاتيح"
            Me.Text = "البحث عن منتج"
            Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        mCancelled = 1
        Me.Close()
    End Sub

    Private Sub Rps_ItemCatUnit_VUDataGridView_DoubleClick(sender As Object, e As EventArgs)
        Me.Hide()
    End Sub

    Private Sub btn_Select_Click(sender As Object, e As EventArgs) Handles btn_Select.Click
        ' With no selected row the form stays open and DialogResult is left unset.
        If ItemList_DGV.SelectedRows.Count = 0 Then Exit Sub
        ' Cells(5) must stay the Bar Code column. Ending the dialog hides the form, so the caller
        ' can still read SelectedCode (Hide would leave the calling screen disabled under Mono).
        SelectedCode.Text = ItemList_DGV.SelectedRows(0).Cells(5).Value.ToString
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub txtItem_Code_TextChanged(sender As Object, e As EventArgs)
        SetFilter()
    End Sub

    Private Sub Populate_ItemsDGV()
        Try
            Dim strSQL As String = ""
            ' The column order here is relied on by index: 0 Item_ID, 1 Code, 2 Name, 3 Sale
            ' Price, 4 Unit, 5 Bar Code, 6 Coupon; SetFilter also filters on the Name and Bar Code
            ' aliases.
            strSQL = "select i.Item_ID, i.Item_code as [Code], " &
                "   (i.Item_Name    " &
                " ) as [Name]," &
                " i.Item_saleprice as [Sale Price], " &
                " i.item_Unit as [Unit], " &
                " i.Item_Barcode as [Bar Code]," &
                " i.item_rack as [Coupon] " &
                " FROM rps_Item as i   where  item_disabled = 0 and item_extra = 0" &
                " order by i.item_name   "
            Using OleDbAdapter1 As New OleDbDataAdapter(strSQL, g_RPSCon)
                ' Clearing first means a second call replaces the rows instead of appending
                ' duplicates.
                DS.Clear()
                OleDbAdapter1.Fill(DS, "q")
                ' The table is filled under the name "q" but read by position, so it must stay the
                ' only table in DS.
                ItemList_DGV.DataSource = DS.Tables(0)
            End Using
            With ItemList_DGV
                ' Item_ID and Code stay in the data but are not shown.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns(2).MinimumWidth = 300
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(3).Width = 60
                .Columns(4).DefaultCellStyle.Font = New Font("ariel", 8, FontStyle.Regular)
                .Columns(4).Width = 50
                .Columns(5).DefaultCellStyle.Font = New Font("ariel", 8, FontStyle.Regular)
                .Columns(5).Width = 80
                .Columns(6).DefaultCellStyle.Font = New Font("ariel", 8, FontStyle.Regular)
                .Columns(6).Width = 75
            End With
        Catch ex As Exception
            ' On failure the error is only logged, so the form opens with an empty or partly set
            ' up grid.
            WriteLog("!!! Populate_item: " & ex.Message)
        End Try

    End Sub

    Private Sub SetFilter()
        Dim strSQL As String = ""
        Try
            Dim strAND As String = " "
            Dim mWildCardBefore = "%"
            ' With FilterLeft_RB checked the match is anchored at the start of the field;
            ' otherwise it may match anywhere.
            If FilterLeft_RB.Checked Then mWildCardBefore = ""

            If SearchCode_TXT.Text.Length > 0 Then
                ' For code "12" this gives "[bar code] like '%12%'", or "[bar code] like '12%'"
                ' when anchored.
                strSQL = strSQL & strAND & " [bar code] like '" & mWildCardBefore & EscapeFilterText(SearchCode_TXT.Text) & "%' "
                strAND = " and "
            End If
            If SearchName_TXT.Text.Length > 0 Then
                ' For name "tea" this gives "name like '%tea%%'", or "name like 'tea%'" when
                ' anchored; with both boxes filled the two clauses are joined by " and ".
                strSQL = strSQL & strAND & "  name like '" & mWildCardBefore & EscapeFilterText(SearchName_TXT.Text) & mWildCardBefore & "%'  "
            End If
            ' When both boxes are empty the filter is blank and every cached row is shown.
            Dim dv As DataView = New DataView(DS.Tables(0), strSQL, "", DataViewRowState.CurrentRows)
            ItemList_DGV.DataSource = dv
        Catch ex As Exception
            ' The grid keeps its previous data source if building the view fails.
            WriteLog("Error while seting filer:" & strSQL)
        End Try
    End Sub

    Private Sub SearchName_TXT_KeyDown(sender As Object, e As KeyEventArgs) Handles SearchName_TXT.KeyDown
        ' The Down arrow moves focus from the name box into the results grid so a row can be
        ' picked from the keyboard.
        If e.KeyCode = Keys.Down Then
            ItemList_DGV.Focus()
            e.Handled = True 'stops the "DING" sound
        End If
    End Sub

    Private Sub SearchName_TXT_TextChanged_1(sender As Object, e As EventArgs) Handles SearchName_TXT.TextChanged

        SetFilter()
    End Sub

    Private Sub SearchCode_TXT_TextChanged_1(sender As Object, e As EventArgs) Handles SearchCode_TXT.TextChanged
        SetFilter()
    End Sub

    Private Sub ItemList_DGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles ItemList_DGV.CellContentClick

    End Sub

    Private Sub ItemList_DGV_DoubleClick(sender As Object, e As EventArgs) Handles ItemList_DGV.DoubleClick
        ' Any exception, such as when no row is selected, is ignored and the form stays open.
        Try
            SelectedCode.Text = ItemList_DGV.SelectedRows(0).Cells(5).Value.ToString
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception

        End Try
    End Sub

End Class
