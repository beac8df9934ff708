''' <summary>
''' A customer picker dialog. On load it reads the customer rows of rps_chartofaccount into a
''' DataTable held by mBS, and both the grid and the navigator show that one source. Every change in
''' a search box calls SetFilter, which rebuilds a row filter that must match every non-empty box,
''' so the grid narrows as the user types. On-screen keyboard buttons type into whichever box
''' mLastFocus names, and that name is updated as each box loses focus. The caller reads the outcome
''' after ShowDialog: Select leaves DialogResult OK with mCancelled 0, while Cancel or any close
''' without OK sets mCancelled to 1.
''' </summary>
Public Class frmPartySearch
    ''' <summary>
    ''' The filter text SetFilter last built; it is cleared at the start of each rebuild.
    ''' </summary>
    Dim mFilter As String = ""
    ''' <summary>
    ''' Becomes 1 once a condition has been added, so each later condition in the same rebuild is
    ''' joined with AND.
    ''' </summary>
    Dim mAND As Integer = 0
    ''' <summary>
    ''' Starts as "name", so keyboard taps made before any box has lost focus go into the name box.
    ''' </summary>
    Dim mLastFocus As String = "name"

    ''' <summary>
    ''' The caller's cancel flag. It is reset to 0 on load and on Select, and set to 1 by Cancel or
    ''' by closing without OK.
    ''' </summary>
    Public mCancelled As Integer = 0

    ''' <summary>
    ''' The customers of rps_chartofaccount under the field names that SetFilter uses.
    ''' </summary>
    Dim mBS As New BindingSource

    Private Sub btn_Find_Click(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' A double-click on the grid selects the current row the same way as this button, because both
    ''' events share this handler.
    ''' </summary>
    Private Sub btn_SelectItem_Click(sender As Object, e As EventArgs) Handles btn_SelectItem.Click, Rps_CustomerDataGridView.DoubleClick


        ' Ending the dialog keeps the form and its grid selection in place for the caller (Hide
        ' would leave the calling screen disabled under Mono). Cancel closes instead.
        mCancelled = 0
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub Rps_CustomerBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles Rps_CustomerBindingNavigatorSaveItem.Click

        ' This only validates the control that has focus; nothing here writes changes back to the
        ' database.
        Me.Validate()

    End Sub

    Private Sub frmPartySearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' 383 is the compact height without the keyboard. The keyboard toggle compares the height
        ' against 500 and switches between 383 and 647.
        Me.Height = 383
        mCancelled = 0

        Dim dt As New DataTable
        ' The ch_ columns are renamed to the cust_ names SetFilter filters on. Columns with no
        ' source are filled with '', so a non-empty search typed into the address2, county, home
        ' phone, work phone, fax or note box matches no row.
        Using da As New OleDb.OleDbDataAdapter("select ch_pk as cust_id, ch_code as Cust_Account, ch_desc as cust_Name, ch_address as cust_address, '' as cust_address2, '' as cust_county, ch_city as cust_town, ch_postcode as cust_postcode, '' as cust_phonehome, '' as cust_phonework, ch_mobile as cust_phoneCell, '' as cust_fax, ch_email as cust_email, '' as cust_note from rps_chartofaccount where ch_type2 = 'cust' order by ch_desc", g_RPSCon)
            da.Fill(dt)
        End Using
        ' The grid and the navigator both bind to mBS, so a filter set on mBS narrows both of them
        ' and moves their position together.
        mBS.DataSource = dt
        Rps_CustomerBindingNavigator.BindingSource = mBS
        Rps_CustomerDataGridView.DataSource = mBS
        ' Column 0 is cust_id, the first column in the select. It stays in the data but is hidden
        ' from the user.
        Rps_CustomerDataGridView.Columns(0).Visible = False

    End Sub

    ''' <summary>
    ''' Closing with the window's X is a cancel too, so the caller does not read a row.
    ''' </summary>
    Private Sub frmPartySearch_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult <> DialogResult.OK Then mCancelled = 1
    End Sub

    ''' <summary>
    ''' Each showing starts with no answer, as ShowDialog does under .NET; Mono keeps the last one,
    ''' so a close with X after an earlier Select would read OK.
    ''' </summary>
    Private Sub frmPartySearch_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then Me.DialogResult = DialogResult.None
    End Sub

    ''' <summary>
    ''' Find rebuilds the filter on demand; typing in any box already does this.
    ''' </summary>
    Private Sub btn_Find_Click_1(sender As Object, e As EventArgs) Handles btn_Find.Click
        SetFilter()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The flag is set before Close. FormClosing would also set it, since DialogResult is not
        ' OK at this point.
        mCancelled = 1
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each non-empty box adds a case-per-DataView "contains" test, and the tests are chained with
    ''' AND. For example, account "AB" and name "Smi" (text that EscapeFilterText leaves as it is)
    ''' give " Cust_Account like '%AB%'  AND  cust_Name like '%Smi%' ". If every box is empty,
    ''' mFilter stays empty and every row shows.
    ''' </summary>
    Private Sub SetFilter()

        mFilter = ""

        'account
        mAND = 0
        ' The only test is the length, so a box holding only spaces still adds a condition, and
        ' that condition needs a space in the column.
        If txtAccount.Text.Length > 0 Then
            ' The typed text goes through EscapeFilterText before it is placed inside the quoted
            ' like pattern.
            mFilter = mFilter & " Cust_Account like '%" & EscapeFilterText(txtAccount.Text) & "%' "
            mAND = 1
        End If

        'name
        If txtName.Text.Length > 0 Then
            If mAND = 1 Then
                mFilter = mFilter & " AND "
            End If
            mFilter = mFilter & " cust_Name like '%" & EscapeFilterText(txtName.Text) & "%' "
            mAND = 1
        End If

        'address
        If txtAddress.Text.Length > 0 Then
            If mAND = 1 Then
                mFilter = mFilter & " AND "
            End If
            mFilter = mFilter & " cust_address like '%" & EscapeFilterText(txtAddress.Text) & "%' "
            mAND = 1
        End If

        'address2
        If txtAddress2.Text.Length > 0 Then
            If mAND = 1 Then
                mFilter = mFilter & " AND "
            End If
            mFilter = mFilter & " cust_address2 like '%" & EscapeFilterText(txtAddress2.Text) & "%' "
            mAND = 1
        End If

        'county
        If txtCounty.Text.Length > 0 Then
            If mAND = 1 Then
                mFilter = mFilter & " AND "
            End If
            mFilter = mFilter & " cust_county like '%" & EscapeFilterText(txtCounty.Text) & "%' "
            mAND = 1
        End If

        'town
        If txtTown.Text.Length > 0 Then
            If mAND = 1 Then
                mFilter = mFilter & " AND "
            End If
            mFilter = mFilter & " cust_town like '%" & EscapeFilterText(txtTown.Text) & "%' "
            mAND = 1
        End If

        'postcode
        If txtPostCode.Text.Length > 0 Then
            If mAND = 1 Then
                mFilter = mFilter & " AND "
            End If
            mFilter = mFilter & " cust_postcode like '%" & EscapeFilterText(txtPostCode.Text) & "%' "
            mAND = 1
        End If

        'phonehome
        If txtPhoneHome.Text.Length > 0 Then
            If mAND = 1 Then
                mFilter = mFilter & " AND "
            End If
            mFilter = mFilter & " cust_phonehome like '%" & EscapeFilterText(txtPhoneHome.Text) & "%' "
            mAND = 1
        End If

        'phonework
        If txtPhoneWork.Text.Length > 0 Then
            If mAND = 1 Then
                mFilter = mFilter & " AND "
            End If
            mFilter = mFilter & " cust_phonework like '%" & EscapeFilterText(txtPhoneWork.Text) & "%' "
            mAND = 1
        End If

        'phonecell
        If txtPhoneCell.Text.Length > 0 Then
            If mAND = 1 Then
                mFilter = mFilter & " AND "
            End If
            mFilter = mFilter & " cust_phoneCell like '%" & EscapeFilterText(txtPhoneCell.Text) & "%' "
            mAND = 1
        End If

        'fax
        If txtFax.Text.Length > 0 Then
            If mAND = 1 Then
                mFilter = mFilter & " AND "
            End If
            mFilter = mFilter & " cust_fax like '%" & EscapeFilterText(txtFax.Text) & "%' "
            mAND = 1
        End If

        'email
        If txtEmail.Text.Length > 0 Then
            If mAND = 1 Then
                mFilter = mFilter & " AND "
            End If
            mFilter = mFilter & " cust_email like '%" & EscapeFilterText(txtEmail.Text) & "%' "
            mAND = 1
        End If

        'note
        If txtNotes.Text.Length > 0 Then
            If mAND = 1 Then
                mFilter = mFilter & " AND "
            End If
            mFilter = mFilter & " cust_note like '%" & EscapeFilterText(txtNotes.Text) & "%' "
            mAND = 1
        End If

        ' Assigning Filter re-filters the bound view at once. If the grid's current row is
        ' filtered out, the selection moves to a remaining row.
        mBS.Filter = mFilter
        Rps_CustomerDataGridView.Refresh()

    End Sub

    ''' <summary>
    ''' Each box that held text raises TextChanged when it is cleared, which calls SetFilter. The
    ''' filter therefore shrinks step by step and ends empty, showing every row.
    ''' </summary>
    Private Sub btnClearFilter_Click(sender As Object, e As EventArgs) Handles btnClearFilter.Click
        txtAccount.Text = ""
        txtName.Text = ""
        txtAddress.Text = ""
        txtAddress.Text = ""
        txtAddress.Text = ""
        txtAddress.Text = ""
        txtAddress2.Text = ""
        txtCounty.Text = ""
        txtTown.Text = ""
        txtPostCode.Text = ""
        txtPhoneHome.Text = ""
        txtPhoneWork.Text = ""
        txtPhoneCell.Text = ""
        txtFax.Text = ""
        txtEmail.Text = ""
        txtNotes.Text = ""

    End Sub

    ''' <summary>
    ''' Clicking a keyboard button takes focus from the box. LostFocus therefore records the box the
    ''' user was last in, and the keyboard handlers rely on that.
    ''' </summary>
    Private Sub txtAddress2_LostFocus(sender As Object, e As EventArgs) Handles txtAddress2.LostFocus
        mLastFocus = "address2"
    End Sub

    ''' <summary>
    ''' Each change rebuilds the whole filter from every box, not just this one. This includes
    ''' changes made by the on-screen keyboard and by the clear button.
    ''' </summary>
    Private Sub txtAddress2_TextChanged(sender As Object, e As EventArgs) Handles txtAddress2.TextChanged
        SetFilter()
    End Sub

    Private Sub txtCounty_LostFocus(sender As Object, e As EventArgs) Handles txtCounty.LostFocus
        mLastFocus = "county"
    End Sub

    Private Sub txtCounty_TextChanged(sender As Object, e As EventArgs) Handles txtCounty.TextChanged
        SetFilter()
    End Sub

    Private Sub txtTown_LostFocus(sender As Object, e As EventArgs) Handles txtTown.LostFocus
        mLastFocus = "town"
    End Sub

    Private Sub txtTown_TextChanged(sender As Object, e As EventArgs) Handles txtTown.TextChanged
        SetFilter()
    End Sub

    Private Sub txtPostCode_LostFocus(sender As Object, e As EventArgs) Handles txtPostCode.LostFocus
        mLastFocus = "postcode"
    End Sub

    Private Sub txtPostCode_TextChanged_1(sender As Object, e As EventArgs) Handles txtPostCode.TextChanged
        SetFilter()
    End Sub

    Private Sub txtPhoneHome_LostFocus(sender As Object, e As EventArgs) Handles txtPhoneHome.LostFocus
        mLastFocus = "phonehome"
    End Sub

    Private Sub txtPhoneHome_TextChanged_1(sender As Object, e As EventArgs) Handles txtPhoneHome.TextChanged
        SetFilter()
    End Sub

    Private Sub txtPhoneWork_LostFocus(sender As Object, e As EventArgs) Handles txtPhoneWork.LostFocus
        mLastFocus = "phonework"
    End Sub

    Private Sub txtPhoneWork_TextChanged_1(sender As Object, e As EventArgs) Handles txtPhoneWork.TextChanged
        SetFilter()
    End Sub

    Private Sub txtPhoneCell_LostFocus(sender As Object, e As EventArgs) Handles txtPhoneCell.LostFocus
        mLastFocus = "phonecell"
    End Sub

    Private Sub txtPhoneCell_TextChanged_1(sender As Object, e As EventArgs) Handles txtPhoneCell.TextChanged
        SetFilter()
    End Sub

    Private Sub txtFax_LostFocus(sender As Object, e As EventArgs) Handles txtFax.LostFocus
        mLastFocus = "fax"
    End Sub

    Private Sub txtFax_TextChanged_1(sender As Object, e As EventArgs) Handles txtFax.TextChanged
        SetFilter()
    End Sub

    Private Sub txtEmail_LostFocus(sender As Object, e As EventArgs) Handles txtEmail.LostFocus
        mLastFocus = "email"
    End Sub

    Private Sub txtEmail_TextChanged_1(sender As Object, e As EventArgs) Handles txtEmail.TextChanged
        SetFilter()
    End Sub

    Private Sub txtNotes_LostFocus(sender As Object, e As EventArgs) Handles txtNotes.LostFocus
        mLastFocus = "note"
    End Sub

    Private Sub txtNotes_TextChanged_1(sender As Object, e As EventArgs) Handles txtNotes.TextChanged
        SetFilter()
    End Sub

    Private Sub txtAccount_LostFocus(sender As Object, e As EventArgs) Handles txtAccount.LostFocus
        mLastFocus = "account"
    End Sub

    Private Sub txtAccount_TextChanged(sender As Object, e As EventArgs) Handles txtAccount.TextChanged
        SetFilter()
    End Sub

    Private Sub txtName_LostFocus(sender As Object, e As EventArgs) Handles txtName.LostFocus
        mLastFocus = "name"
    End Sub

    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged
        SetFilter()
    End Sub

    Private Sub txtAddress_LostFocus(sender As Object, e As EventArgs) Handles txtAddress.LostFocus
        mLastFocus = "address"
    End Sub

    Private Sub txtAddress_TextChanged(sender As Object, e As EventArgs) Handles txtAddress.TextChanged
        SetFilter()
    End Sub

    Private Sub btnShowHideKB_Click(sender As Object, e As EventArgs) Handles btnShowHideKB.Click

        ' 500 lies between the two heights used, 383 and 647, so the test tells which state the
        ' form is in.
        If Me.Height < 500 Then
            Me.Height = 647   'Need full sreen to use keyboard
            btnShowHideKB.Text = "Hide Keyboard"
        Else
            Me.Height = 383
            btnShowHideKB.Text = "Show Keyboard"
        End If

        ' The form is re-centred after each resize, so the taller form stays on screen.
        Me.CenterToScreen()

    End Sub

    ''' <summary>
    ''' Every key button shares this handler, and its Tag holds the character to add. The &amp;
    ''' operator turns the Object Tag into text. The character is always appended at the end of the
    ''' box, wherever the caret is. Setting Text raises TextChanged, so the grid re-filters after
    ''' each tap. A mLastFocus value outside these cases does nothing.
    ''' </summary>
    Private Sub btnQ_KB_Click(sender As Object, e As EventArgs) Handles btnQ_KB.Click, btnW_KB.Click, btnE_KB.Click, btnR_KB.Click, btnT_KB.Click, btnY_KB.Click, btnU_KB.Click, btnI_KB.Click, btnO_KB.Click, btnP_KB.Click, btnA_KB.Click, btnS_KB.Click, btnD_KB.Click, btnF_KB.Click, btnG_KB.Click, btnH_KB.Click, btnJ_KB.Click, btnK_KB.Click, btnL_KB.Click, btnSPACE_KB.Click, btnPLUS_KB.Click, btnMINUS_KB.Click, btnZ_KB.Click, btnX_KB.Click, btnC_KB.Click, btnV_KB.Click, btnB_KB.Click, btnN_KB.Click, btnM_KB.Click, btn1_KB.Click, btn2_KB.Click, btn3_KB.Click, btn4_KB.Click, btn5_KB.Click, btn6_KB.Click, btn7_KB.Click, btn8_KB.Click, btn9_KB.Click, btn0_KB.Click

        'tag contains the letter required, need to convert to string from object

        Select Case mLastFocus
            Case "account"
                txtAccount.Text = txtAccount.Text & CType(sender, System.Windows.Forms.Button).Tag
            Case "name"
                txtName.Text = txtName.Text & CType(sender, System.Windows.Forms.Button).Tag
            Case "address"
                txtAddress.Text = txtAddress.Text & CType(sender, System.Windows.Forms.Button).Tag
            Case "address2"
                txtAddress2.Text = txtAddress2.Text & CType(sender, System.Windows.Forms.Button).Tag
            Case "county"
                txtCounty.Text = txtCounty.Text & CType(sender, System.Windows.Forms.Button).Tag
            Case "town"
                txtTown.Text = txtTown.Text & CType(sender, System.Windows.Forms.Button).Tag
            Case "postcode"
                txtPostCode.Text = txtPostCode.Text & CType(sender, System.Windows.Forms.Button).Tag
            Case "phonework"
                txtPhoneWork.Text = txtPhoneWork.Text & CType(sender, System.Windows.Forms.Button).Tag
            Case "phonehome"
                txtPhoneHome.Text = txtPhoneHome.Text & CType(sender, System.Windows.Forms.Button).Tag
            Case "phonecell"
                txtPhoneCell.Text = txtPhoneCell.Text & CType(sender, System.Windows.Forms.Button).Tag
            Case "fax"
                txtFax.Text = txtFax.Text & CType(sender, System.Windows.Forms.Button).Tag
            Case "email"
                txtEmail.Text = txtEmail.Text & CType(sender, System.Windows.Forms.Button).Tag
            Case "note"
                txtNotes.Text = txtNotes.Text & CType(sender, System.Windows.Forms.Button).Tag
        End Select

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)

        MsgBox(mLastFocus)

    End Sub

    Private Sub btnBKSP_KB_Click(sender As Object, e As EventArgs) Handles btnBKSP_KB.Click

        ' Focus must move back to the target box first, because SendKeys delivers its keys to
        ' whichever control has focus.
        Select Case mLastFocus

            Case "account"
                txtAccount.Focus()
            Case "name"
                txtName.Focus()
            Case "address"
                txtAddress.Focus()
            Case "address2"
                txtAddress2.Focus()
            Case "county"
                txtCounty.Focus()
            Case "town"
                txtTown.Focus()
            Case "postcode"
                txtPostCode.Focus()
            Case "phonework"
                txtPhoneWork.Focus()
            Case "phonehome"
                txtPhoneHome.Focus()
            Case "phonecell"
                txtPhoneCell.Focus()
            Case "fax"
                txtFax.Focus()
            Case "email"
                txtEmail.Focus()
            Case "note"
                txtNotes.Focus()

        End Select

        ' END moves the caret to the end of the text, so BACKSPACE then removes the last
        ' character. That deletion raises TextChanged and re-filters the grid. The box keeps focus
        ' until the next key button is clicked, so mLastFocus stays the same.
        SendKeys.Send("{END}")
        SendKeys.Send("{BACKSPACE}")

    End Sub

    Private Sub Rps_CustomerDataGridView_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Rps_CustomerDataGridView.CellContentClick

    End Sub

    Private Sub Rps_CustomerDataGridView_DoubleClick(sender As Object, e As EventArgs) Handles Rps_CustomerDataGridView.DoubleClick

    End Sub

    Private Sub frmPartySearch_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd

        ' After each user resize, the title bar shows the form's height, the same figure the
        ' keyboard toggle sets and tests.
        Me.Text = Me.Height

    End Sub
End Class
