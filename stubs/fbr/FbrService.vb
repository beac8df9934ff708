' FBR service stand-in: replaces the tax authority's (FBR) fiscal invoicing service that the point
' of sale posts its invoices to (the URL in the central PC row, i_whousepc.whpc_FbrURL). An HTTP
' service on this machine: it takes the invoice JSON by POST, checks the fields it needs (USIN,
' POSID, DateTime, the items with their code and quantity, the total bill amount) and answers with
' a fiscal invoice number made from the POS id, the invoice's date/time and its own running count:
'   {"InvoiceNumber":"...","Code":"100","Response":"Fiscal Invoice Number generated successfully.","Errors":null}
' An invoice that fails the checks gets HTTP 400 with Code "401" and the reason in Errors.
' Usage: mono FbrService.exe [url]   (default http://127.0.0.1:8524/api/fbr)
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Web.Script.Serialization

Module FbrService
    Private Count As Integer = 0

    Sub Main(args As String())
        Dim url As New Uri(If(args.Length > 0, args(0), "http://127.0.0.1:8524/api/fbr"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add(url.GetLeftPart(UriPartial.Authority) & "/")
        listener.Start()
        Console.WriteLine("FBR stand-in listening on " & url.ToString())
        While True
            Dim ctx = listener.GetContext()
            Try
                Handle(ctx, url.AbsolutePath.TrimEnd("/"c))
            Catch ex As Exception
                Console.WriteLine("error: " & ex.Message)
            End Try
        End While
    End Sub

    Private Sub Handle(ctx As HttpListenerContext, path As String)
        Dim status As Integer = 200
        Dim answer As String
        If Not String.Equals(ctx.Request.Url.AbsolutePath.TrimEnd("/"c), path, StringComparison.OrdinalIgnoreCase) Then
            status = 404 : answer = Reply("", "404", "Not found", "no service at " & ctx.Request.Url.AbsolutePath)
        ElseIf ctx.Request.HttpMethod <> "POST" Then
            status = 405 : answer = Reply("", "405", "Method not allowed", "POST the invoice JSON")
        Else
            Dim body As String
            Using r As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                body = r.ReadToEnd()
            End Using
            Dim err As String = Nothing
            Dim number As String = Nothing
            Try
                Dim inv = TryCast(New JavaScriptSerializer().DeserializeObject(body), Dictionary(Of String, Object))
                If inv Is Nothing Then Throw New FormatException("the body is not a JSON object")
                number = Check(inv)
            Catch ex As Exception
                err = ex.Message
            End Try
            If err Is Nothing Then
                answer = Reply(number, "100", "Fiscal Invoice Number generated successfully.", Nothing)
            Else
                status = 400 : answer = Reply("", "401", "Invoice not accepted.", err)
            End If
            Console.WriteLine(If(err, number))
        End If
        Dim bytes = Encoding.UTF8.GetBytes(answer)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = "application/json"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.OutputStream.Close()
    End Sub

    ' Checks the invoice and returns its new fiscal number.
    Private Function Check(inv As Dictionary(Of String, Object)) As String
        Dim posId = Number(inv, "POSID")
        If posId <= 0 OrElse posId <> Math.Floor(posId) Then Throw New FormatException("POSID must be a positive whole number")
        If Text(inv, "USIN") = "" Then Throw New FormatException("USIN is missing")
        Dim at As Date
        If Not Date.TryParseExact(Text(inv, "DateTime"), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, at) Then
            Throw New FormatException("DateTime must be yyyy-MM-dd HH:mm:ss")
        End If
        Dim total = Number(inv, "TotalBillAmount")
        Dim items = If(inv.ContainsKey("Items"), TryCast(inv("Items"), Object()), Nothing)
        If items Is Nothing OrElse items.Length = 0 Then Throw New FormatException("Items are missing")
        For Each o In items
            Dim it = TryCast(o, Dictionary(Of String, Object))
            If it Is Nothing OrElse Text(it, "ItemCode") = "" Then Throw New FormatException("an item has no ItemCode")
            If Number(it, "Quantity") = 0 Then Throw New FormatException("item " & Text(it, "ItemCode") & " has no Quantity")
            Number(it, "TotalAmount")
        Next
        If total < 0 Then Throw New FormatException("TotalBillAmount is negative")
        Count += 1
        Return CLng(posId).ToString(CultureInfo.InvariantCulture) & at.ToString("yyMMddHHmmss", CultureInfo.InvariantCulture) & Count.ToString("D4")
    End Function

    Private Function Text(d As Dictionary(Of String, Object), key As String) As String
        If Not d.ContainsKey(key) OrElse d(key) Is Nothing Then Return ""
        Return Convert.ToString(d(key), CultureInfo.InvariantCulture).Trim()
    End Function

    Private Function Number(d As Dictionary(Of String, Object), key As String) As Decimal
        If Not d.ContainsKey(key) OrElse d(key) Is Nothing OrElse TypeOf d(key) Is String Then
            Throw New FormatException(key & " must be a number")
        End If
        Return Convert.ToDecimal(d(key), CultureInfo.InvariantCulture)
    End Function

    Private Function Reply(number As String, code As String, response As String, errors As String) As String
        Dim d As New Dictionary(Of String, Object) From {{"InvoiceNumber", number}, {"Code", code}, {"Response", response}, {"Errors", errors}}
        Return New JavaScriptSerializer().Serialize(d)
    End Function
End Module
