Imports Calvirix.Lib

Public Class SetupTests

    <Fact>
    Public Sub SaveStoresSetupForNextStartAndShowHideTogglesMask()
        ' With no user given, ShowMain leaves the Setup fields at their first-start defaults.
        Dim frm As frmMain = ShowMain()
        frm.tc.SelectedTab = frm.tpSetup
        ' The spaces around the user name are expected to be trimmed when saving, as the
        ' comparison after Load shows.
        frm.txtUser.Text = " registered@vendor.example "
        frm.txtPassword.Text = "Coder2005"
        frm.txtProxyServer.Text = "http://proxy.example:3128"
        frm.cmdSave.PerformClick()
        Dim sFile As String = SettingsFiles()(0)
        ' The password must not appear as plain text in the file, yet Load must give it back
        ' unchanged.
        Assert.DoesNotContain("Coder2005", File.ReadAllText(sFile))
        Dim oSaved As New clsSettings()
        clsSettings.Load(oSaved)
        Assert.Equal("registered@vendor.example", oSaved.UserName)
        Assert.Equal("Coder2005", oSaved.Password)
        Assert.Equal("http://proxy.example:3128", oSaved.ProxyServer)

        ' The first click clears PasswordChar so the password shows, and the button then offers
        ' Hide. The second click restores the mask.
        frm.cmdHideShow.PerformClick()
        Assert.Equal(ChrW(0), frm.txtPassword.PasswordChar)
        Assert.Equal("Hide", frm.cmdHideShow.Text)
        frm.cmdHideShow.PerformClick()
        Assert.Equal("*"c, frm.txtPassword.PasswordChar)
        Assert.Equal("Show", frm.cmdHideShow.Text)
        frm.Close()

        ' This form is created directly rather than through ShowMain, so the settings file
        ' survives and its values fill the Setup fields.
        frm = New frmMain
        frm.Show()
        Assert.Equal("registered@vendor.example", frm.txtUser.Text)
        Assert.Equal("Coder2005", frm.txtPassword.Text)
        Assert.Equal("http://proxy.example:3128", frm.txtProxyServer.Text)
        frm.Close()

        ' a file written before the password was protected keeps its clear password
        File.WriteAllText(sFile, "<clsSettings><UserName>registered@vendor.example</UserName><Password>Coder2005</Password></clsSettings>")
        oSaved = New clsSettings()
        clsSettings.Load(oSaved)
        Assert.Equal("Coder2005", oSaved.Password)
    End Sub

    <Fact>
    Public Sub MenusShowSetupAboutAndExit()
        Dim frm As frmMain = ShowMain()
        frm.mnuFileSetup.PerformClick()
        Assert.Same(frm.tpSetup, frm.tc.SelectedTab)

        Dim sInfo As String = Nothing
        ' The look callback reads the About label while the dialog is still open, before
        ' CloseModal closes it.
        Dim oAbout As Form = CloseModal(AddressOf frm.mnuHelpAbout.PerformClick, Sub(f) sInfo = CType(f, frmAbout).lblInfo.Text)
        Assert.IsType(Of frmAbout)(oAbout)
        Assert.Equal("CodeLookupClient  1.0.0", sInfo)

        frm.mnuFileExit.PerformClick()
        ' The Exit menu must close the form, and closing a form shown with Show disposes it.
        Assert.True(frm.IsDisposed)
    End Sub

End Class
