Imports System.Data.OleDb
Public Class Frmcurrency

    Private selectcommand As String
    Private selectcommand2 As String
    Private command As OleDbCommand
    Private myDa As New OleDbDataAdapter
    Private myDa2 As New OleDbDataAdapter
    Private Da As New OleDbDataAdapter
    Private Table, Table2 As DataTable
    Private Bs As New BindingSource
    Private Bs2 As New BindingSource
    Private Ds As New DataSet
    Private Relation As DataRelation

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        BindingContext(rps_currencynoteDataGridView1.DataSource).EndCurrentEdit()
        Bs.EndEdit()

        ' Currencies are saved before notes so that new currencies exist before their notes are
        ' inserted.
        myDa.Update(Ds.Tables("master"))
        myDa2.Update(Ds.Tables("detail"))
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Frmcurrency_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        selectcommand = "select currency_id,currency_shortName,currency_name,currency_pointname,currency_symbol,currency_Active,currency_crate from      rps_currency"
        selectcommand2 = "select CN_ID,Currency_ID,Cn_Amount,CN_Picture,CN_Type from       rps_currencyNote"

        myDa = New OleDbDataAdapter(selectcommand, g_RPSCon)

        Dim myCb As OleDbCommandBuilder
        myCb = New OleDbCommandBuilder(myDa)

        myDa.Fill(Ds, "master")
        myDa2 = New OleDbDataAdapter(selectcommand2, g_RPSCon)

        Dim myCb2 As OleDbCommandBuilder
        myCb2 = New OleDbCommandBuilder(myDa2)

        myDa2.Fill(Ds, "detail")
        Dim Relation As DataRelation

        ' Column lookup here falls back to a case-insensitive match, so "currency_id" finds the
        ' detail table's Currency_ID column.
        Dim myCol1 As DataColumn = Ds.Tables("master").Columns("currency_id")
        Dim myCol2 As DataColumn = Ds.Tables("detail").Columns("currency_id")
        ' Adding the relation also adds key constraints, so Add throws if any stored note points
        ' at a missing currency.
        Relation = New DataRelation("relation", myCol1, myCol2)
        Ds.Relations.Add(Relation)
        ' Notes of a currency still being added are kept until Save writes the currency first.
        Ds.EnforceConstraints = False
        ' A new currency takes the next id at once, so its new notes carry it when both are saved.
        AddHandler Ds.Tables("master").TableNewRow, Sub(s As Object, ev As DataTableNewRowEventArgs) ev.Row("currency_id") = Val(Convert.ToString(Ds.Tables("master").Compute("max(currency_id)", ""))) + 1

        Bs.DataSource = Ds.Tables("master")

        rps_currencybindingnavigator.BindingSource = Bs
        rps_currencyDataGridView.DataSource = Bs
        AddHandler Bs.CurrentChanged, AddressOf Bs_CurrentChanged
        Bs_CurrentChanged(Bs, EventArgs.Empty)

        rps_currencyDataGridView.RowHeadersVisible = False
        rps_currencynoteDataGridView1.RowHeadersVisible = False

    End Sub

    ''' <summary>
    ''' Binding through the relation makes the notes grid show only the notes of the currency
    ''' selected in Bs. It is bound again at each move: Mono's grid follows neither Bs's "relation"
    ''' member nor a child BindingSource onto a currency without notes.
    ''' </summary>
    Private Sub Bs_CurrentChanged(sender As Object, e As EventArgs)
        If Bs.Current IsNot Nothing Then rps_currencynoteDataGridView1.DataSource = CType(Bs.Current, DataRowView).CreateChildView("relation")
    End Sub


End Class
