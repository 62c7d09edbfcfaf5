Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Each test builds its form through ShowMain, which first deletes every settings file, so it
''' starts as on a first start with these credentials typed into Setup. The form is closed in
''' Finally, so a failed assertion leaves no window open for the next test.
''' </summary>
Public Class LookupTests

    ''' <summary>
    ''' These are the credentials the tests expect the service to accept. They are Friend so
    ''' TrialTests can reuse them as its registered user.
    ''' </summary>
    Friend Const mscUser As String = "registered@vendor.example"
    Friend Const mscPassword As String = "Coder2005"

    <Fact>
    Public Sub HcpcsLookupShowsShortAndLongDescription()
        Dim frm As frmMain = ShowMain(mscUser, mscPassword)
        Try
            ' The spaces around the code check that padding does not stop the lookup.
            frm.txtCode.Text = " J1100 "
            ' Click returns Nothing when the click shows no message box, so this asserts that the
            ' lookup ended without a warning or failure.
            Assert.Null(Click(frm.cmdGetHcpcs))
            Assert.Equal("Dexamethasone sodium phos", frm.txtShort.Text)
            Assert.Equal("Injection, dexamethasone sodium phosphate, 1 mg", frm.txtLong.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Icd9LookupSendsCodeWithoutDotsInTableOfType()
        Dim frm As frmMain = ShowMain(mscUser, mscPassword)
        Try
            frm.tc.SelectedTab = frm.tpICD9
            frm.txtIcd9.Text = "250.00"
            Assert.Null(Click(frm.cmdGetIcd9))
            Assert.Equal("Diabetes mellitus without mention of complication, type II or unspecified type, not stated as uncontrolled", frm.txtIcd9Desc.Text)

            ' A first start checks rdoDiagnostic, so the lookup above used the diagnostic table.
            ' Switching to Procedure makes the next lookup use the procedure table, and its answer
            ' goes to the same text box.
            frm.rdoProcedure.Checked = True
            frm.txtIcd9.Text = "47.01"
            Assert.Null(Click(frm.cmdGetIcd9))
            Assert.Equal("Laparoscopic appendectomy", frm.txtIcd9Desc.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EmptyCodeWarnsAndLeavesDescriptions()
        Dim frm As frmMain = ShowMain(mscUser, mscPassword)
        Try
            ' "kept" is set first so the assertion below can show that the warning for an empty
            ' code leaves the previous description in place.
            frm.txtShort.Text = "kept"
            ' A code of spaces only is expected to count as no code.
            frm.txtCode.Text = "  "
            Assert.Equal("You did not enter an HCPCS code.", Click(frm.cmdGetHcpcs))
            Assert.Equal("kept", frm.txtShort.Text)

            frm.tc.SelectedTab = frm.tpICD9
            frm.txtIcd9Desc.Text = "kept"
            Assert.Equal("You did not enter an ICD-9 code.", Click(frm.cmdGetIcd9))
            Assert.Equal("kept", frm.txtIcd9Desc.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsServiceFault()
        ' With the wrong password, the test expects the service's fault text to reach the message
        ' box after "Error:". The short description keeps the empty value it had on a first start.
        Dim frm As frmMain = ShowMain(mscUser, "wrong")
        Try
            frm.txtCode.Text = "J1100"
            Dim sText As String = Click(frm.cmdGetHcpcs)
            Assert.StartsWith("Web Service failed.", sText)
            Assert.EndsWith("Error:The user name or password is invalid.", sText)
            Assert.Equal("", frm.txtShort.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The tests reach the service as codelookup.test through the default proxy in App.config; a proxy
    ''' server named in Setup must take its place, so the request line arrives here.
    ''' </summary>
    <Fact>
    Public Sub LookupGoesThroughProxyServerFromSetup()
        ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint when the
        ' proxy address is typed in. The listener reads only the request line and then drops the
        ' connection, so the lookup itself fails.
        Dim oProxy As New TcpListener(IPAddress.Loopback, 0)
        oProxy.Start()
        Dim sRequest As String = Nothing
        Dim oServe As Task = oProxy.AcceptTcpClientAsync().ContinueWith(
            Sub(t)
                Using oClient As TcpClient = t.Result
                    sRequest = New StreamReader(oClient.GetStream()).ReadLine()
                End Using
            End Sub)
        Dim frm As frmMain = ShowMain(mscUser, mscPassword)
        Try
            frm.txtProxyServer.Text = " http://localhost:" & CType(oProxy.LocalEndpoint, IPEndPoint).Port & " "
            frm.txtCode.Text = "J1100"
            Assert.StartsWith("Web Service failed.", Click(frm.cmdGetHcpcs))
            ' The wait is bounded to 5 seconds. False means no connection came through the proxy.
            Assert.True(oServe.Wait(5000))
            ' The request line carries the absolute URI of the service, which is the form used
            ' when talking to a proxy, so the request did go through the one typed in Setup.
            Assert.Equal("POST http://codelookup.test:8080/codelookup/codelookupws.asmx HTTP/1.1", sRequest)
        Finally
            frm.Close()
            oProxy.Stop()
        End Try
    End Sub

End Class
