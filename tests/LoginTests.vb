''' <summary>
''' Start and login, end to end from Sub Main against the central MariaDB stand-in.
''' </summary>
Public Class LoginTests

    <Fact>
    Public Sub StartShowsTheLoginWindowWithThePcCopiedFromTheCentralServer()
        EnsureStarted()
        ' After EnsureStarted there must be exactly one local row under this machine's name, and
        ' the store globals must hold store 1 with prefix A1.
        Assert.Equal(1, CInt(LocalScalar("select count(*) from i_whousepc where whpc_name = ?", Environment.MachineName)))
        Assert.Equal(1L, CLng(g_Store_ID))
        Assert.Equal("A1", g_Store_DocPrefix)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        EnsureStarted()
        Dim shown As PurchaseFRM = Nothing
        ' MessagesDuring collects the message texts shown while the call runs. A refused login
        ' leaves shown as Nothing.
        Dim msgs = MessagesDuring(Sub() shown = LogIn("admin", "wrong"))
        Assert.Null(shown)
        Assert.Contains("Incorrect Username/Password", msgs)
    End Sub

    <Fact>
    Public Sub DisabledUserIsRefused()
        EnsureStarted()
        Dim shown As PurchaseFRM = Nothing
        Dim msgs = MessagesDuring(Sub() shown = LogIn("disabled", "disabled123"))
        Assert.Null(shown)
        Assert.Contains("User is disabled", msgs)
    End Sub

    <Fact>
    Public Sub GoodPasswordOpensTheSaleScreenWithTheUserCopied()
        ' No EnsureStarted call here; LogIn itself is relied on to reach the login window.
        Dim sale = LogIn("admin", "admin123")
        Assert.NotNull(sale)
        ' A successful login leaves exactly one local copy of the user row and sets
        ' g_User_LoginName. GetWebRightsC(19) is expected to give 1 for admin.
        Assert.Equal(1, CInt(LocalScalar("select count(*) from acs_users where u_loginname = ?", "admin")))
        Assert.Equal("admin", g_User_LoginName)
        Assert.Equal(1S, GetWebRightsC(19))
        OnUi(Sub() sale.Close())
    End Sub

    <Fact>
    Public Sub UnknownPcIsRegisteredCentrallyAsPending()
        EnsureStarted()
        Dim name = Environment.MachineName
        ' The central row for this PC is renamed away, so Upload_PCInfo finds no row for the
        ' machine and adds a fresh one. That row must have whpc_active 0.
        CentralScalar("update i_whousepc set whpc_name = 'moved-away' where whpc_name = '" & name & "'")
        Try
            OnUi(Sub() Upload_PCInfo())
            Assert.Equal(0, CInt(CentralScalar("select whpc_active from i_whousepc where whpc_name = '" & name & "'")))
        Finally
            ' Order matters here: the new pending row is deleted first, then the renamed row takes
            ' the machine name back. This leaves exactly one central row under the name.
            CentralScalar("delete from i_whousepc where whpc_name = '" & name & "'")
            CentralScalar("update i_whousepc set whpc_name = '" & name & "' where whpc_name = 'moved-away'")
        End Try
    End Sub

    <Fact>
    Public Sub OnlineLoginAlsoCopiesTheStoreWithItsImages()
        EnsureStarted()
        ' mOnline is a non-public instance field of the open login window. It is forced to True
        ' through reflection so LogIn takes the online path, and it is put back in Finally.
        Dim online = GetType(LoginForm1).GetField("mOnline", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim loginWindow = OnUi(Function() Application.OpenForms.OfType(Of LoginForm1)().First())
        ' The invoice image is deleted first, so the Exists check below can only pass if this
        ' login wrote the file again.
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "whinvoiceimage.jpg"))
        Dim wasOnline = online.GetValue(loginWindow)
        online.SetValue(loginWindow, True)
        Try
            Dim sale = LogIn("admin", "admin123")
            Assert.NotNull(sale)
            ' The online login must have copied store 1 into rps_store under the name Main Store.
            Assert.Equal("Main Store", LocalScalar("select store_name from rps_store where store_id = 1"))
            Assert.True(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "whinvoiceimage.jpg")))
            OnUi(Sub() sale.Exit_BTN.PerformClick())
        Finally
            online.SetValue(loginWindow, wasOnline)
            ' The copied store row is deleted so that later tests don't find it already present.
            LocalScalar("delete from rps_store where store_name = 'Main Store'")
        End Try
    End Sub
End Class
