''' <summary>
''' Tests the trial limit and the registration dialog. A form left with the default user answers
''' five HCPCS lookups, and the sixth opens frmRegister instead, leaving the description untouched.
''' The registered credentials from LookupTests then get six ICD-9 lookups without a dialog. The
''' second test swaps the desktop opener on PATH for a script and checks that the dialog's Register
''' button passes it the sign-up address and closes the dialog with OK.
''' </summary>
Public Class TrialTests

    <Fact>
    Public Sub DefaultGuestGetsFiveLookupsThenRegistrationButRegisteredUserIsNotCounted()
        Dim frm As frmMain = ShowMain()
        Try
            frm.txtCode.Text = "J1100"
            For i As Integer = 1 To 5
                frm.txtShort.Text = ""
                Assert.Null(Click(frm.cmdGetHcpcs))
                Assert.Equal("Dexamethasone sodium phos", frm.txtShort.Text)
            Next
            frm.txtShort.Text = "kept"
            Assert.IsType(Of frmRegister)(CloseModal(AddressOf frm.cmdGetHcpcs.PerformClick))
            Assert.Equal("kept", frm.txtShort.Text)
        Finally
            frm.Close()
        End Try

        frm = ShowMain(LookupTests.mscUser, LookupTests.mscPassword)
        Try
            ' Six lookups is one past the guest's five, so counting the registered user would
            ' bring up the dialog.
            For i As Integer = 1 To 6
                frm.tc.SelectedTab = frm.tpICD9
                frm.txtIcd9.Text = "486"
                Assert.Null(Click(frm.cmdGetIcd9))
            Next
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A recording xdg-open first on PATH stands for the desktop's opener, so no browser starts. It
    ''' writes its record whole (by a rename), so the test never reads it half written.
    ''' </summary>
    <Fact>
    Public Sub RegisterButtonOpensSignUpPageAndClosesDialog()
        Dim sBin As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(sBin)
        Dim sOpened As String = Path.Combine(sBin, "opened")
        File.WriteAllText(Path.Combine(sBin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$@"" > '" & sOpened & ".part' && mv '" & sOpened & ".part' '" & sOpened & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(sBin, "xdg-open")).WaitForExit()
        Dim sPath As String = Environment.GetEnvironmentVariable("PATH")
        ' The colon is the Unix PATH separator. Putting the folder first makes the script win over
        ' any real xdg-open.
        Environment.SetEnvironmentVariable("PATH", sBin & ":" & sPath)
        Try
            Dim frm As New frmRegister
            CloseModal(Sub() frm.ShowDialog(), Sub(f) CType(f, frmRegister).cmdRegister.PerformClick())
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            ' The opener runs as a separate process, so the test polls for its record for up to 50
            ' × 100 ms, that is 5 seconds.
            For i As Integer = 1 To 50
                If File.Exists(sOpened) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal("https://www.samplecoders.example/register/csregister.aspx", File.ReadAllText(sOpened).Trim())
        Finally
            ' PATH is restored and the folder removed even when an assertion fails.
            Environment.SetEnvironmentVariable("PATH", sPath)
            Directory.Delete(sBin, True)
        End Try
    End Sub

End Class
