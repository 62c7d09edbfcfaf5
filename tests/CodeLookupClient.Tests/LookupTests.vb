Public Class LookupTests

    Private Const mscUser As String = "registered@vendor.example"
    Private Const mscPassword As String = "Coder2005"

    <Fact>
    Public Sub HcpcsLookupShowsShortAndLongDescription()
        Dim frm As frmMain = ShowMain(mscUser, mscPassword)
        Try
            frm.txtCode.Text = " J1100 "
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
            frm.txtShort.Text = "kept"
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

End Class
