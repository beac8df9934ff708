' Keeps a query string, a command on g_RPSCon, and a reader field.
Imports System.Data.OleDb
Public Class CLProdSearch
    Private mQ As String
    Dim cmd As OleDbCommand = g_RPSCon.CreateCommand
    Dim rdr As OleDbDataReader


End Class
