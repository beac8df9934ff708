' Fills combo boxes and grid combo columns from lookup tables. Each Populate_ method sets a
' two-column query in mQ and hands it to Populate_x for a ComboBox or Populate_x2 for a
' DataGridViewComboBoxColumn. Both read the rows into a list of KVP and bind it, with the first
' column as the value and the second as the shown text. g_RPSCon must be open before either runs.
Imports System.Data.OleDb
Public Class cPopulateCombo
    Private mQ As String
    ''' <summary>
    ''' Created when the class is instantiated, so g_RPSCon must already exist then. Only
    ''' Populate_x2 reuses it.
    ''' </summary>
    Dim cmd As OleDbCommand = g_RPSCon.CreateCommand

    Public Sub Populate_ItemUnit(ByRef cmb As ComboBox)
        mQ = "select itemUnit_Id, ItemUnit_Name from rps_ItemUnit Order By ShowOrder"
        Populate_x(cmb, mQ)
    End Sub

    Public Sub Populate_Cat(ByRef cmb As ComboBox)
        mQ = "select uId, sFullName from rps_Category where sFullName <> 'Root' Order By iSort"
        Populate_x(cmb, mQ)
    End Sub

    Public Sub Populate_Dept(ByRef cmb As ComboBox)
        mQ = "select Dept_Id, Dept_Name from rps_Department Order By ShowOrder"
        Populate_x(cmb, mQ)
    End Sub

    Public Sub Populate_HearAbout(ByRef cmb As ComboBox)
        mQ = "select HA_Id, HA_Name from rps_HearAbout Order By ShowOrder"
        Populate_x(cmb, mQ)
    End Sub
    Public Sub Populate_CustomerType(ByRef cmb As ComboBox)
        mQ = "select CustType_Id, CustType_Name from rps_CustomerType Order By ShowOrder"
        Populate_x(cmb, mQ)
    End Sub
    Public Sub Populate_table(ByRef cmb As ComboBox)
        mQ = "select T_Id, t_Name from rps_table where t_active = 1 Order By t_showorder "
        Populate_x(cmb, mQ)
    End Sub

    Public Sub Populate_Saleman(ByRef cmb As ComboBox)
        ' Only salesmen of the current store g_Store_ID are listed, sorted by name in descending
        ' order.
        mQ = "select sm_Id, sm_Name from rps_saleman where wh_id = " & g_Store_ID.ToString & " Order By sm_name desc "
        Populate_x(cmb, mQ)
    End Sub
    Public Sub Populate_Insturctions(ByRef cmb As ComboBox)
        mQ = "select si_pk, si_Name from rps_instructions  Order By si_name"
        Populate_x(cmb, mQ)
    End Sub

    Public Sub Populate_x(ByRef cmb As ComboBox, ByVal Q As String)
        ' The data source is cleared first because Items cannot be changed while a DataSource is
        ' bound.
        cmb.DataSource = Nothing
        cmb.Items.Clear()
        Dim dr As OleDbDataReader = Nothing
        Try
            Using command As OleDbCommand = New OleDbCommand(Q, g_RPSCon)
                dr = command.ExecuteReader()
                Dim list = New ArrayList()
                While dr.Read()
                    ' A NULL name becomes an empty string. The key column is converted to String
                    ' by the KVP constructor.
                    list.Add(New KVP(dr(0), IIf(IsDBNull(dr(1)), "", dr(1))))
                End While

                ' The data source is set before the member names. After that, SelectedValue
                ' returns KeyName.
                cmb.DataSource = list
                cmb.DisplayMember = "ValueName"
                cmb.ValueMember = "KeyName"
                dr.Close()
            End Using
        Catch excep As Exception
            ' Closing the reader frees the connection for the next command. The failure is only
            ' logged, and the combo is left empty.
            If dr IsNot Nothing Then dr.Close()
            WriteLog(excep.Message)
        End Try
    End Sub


    Public Sub Populate_Store(ByRef cmb As DataGridViewComboBoxColumn)
        mQ = "select Store_Id, Store_Name from rps_Store Order By ShowOrder"
        Populate_x2(cmb, mQ)
    End Sub

    Public Sub Populate_Supplier(ByRef cmb As DataGridViewComboBoxColumn)
        mQ = "select Supplier_Id, Supplier_Name from rps_Supplier Order By ShowOrder"
        Populate_x2(cmb, mQ)
    End Sub
    Public Sub Populate_x2(ByRef cmb As DataGridViewComboBoxColumn, ByVal Q As String)
        cmb.Items.Clear()
        Dim dr As OleDbDataReader = Nothing
        Try
            cmd.CommandText = Q
            dr = cmd.ExecuteReader()
            Dim list = New ArrayList()
            While dr.Read()
                ' There is no DBNull check here, unlike Populate_x. A NULL in either column fails
                ' the string conversion and goes to the Catch.
                list.Add(New KVP(dr(0), dr(1)))
            End While

            cmb.DataSource = list
            cmb.DisplayMember = "ValueName"
            cmb.ValueMember = "KeyName"
            dr.Close()

        Catch excep As Exception
            If dr IsNot Nothing Then dr.Close()
            ' Errors here are shown to the user in a message box rather than written to the log.
            MsgBox(excep.Message, vbCritical, g_myAppConsts.MsgCaption)
        End Try
    End Sub

End Class
