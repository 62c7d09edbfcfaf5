Imports Calvirix.Lib

Public Class StartTests

    <Fact>
    Public Sub FirstStartWritesDefaultsFillsSetupAndSelectsHcpcsDiagnostic()
        Array.ForEach(SettingsFiles(), AddressOf File.Delete)
        Dim wrote As Boolean
        Dim frm As frmMain = CloseModal(AddressOf modMain.main, Sub(f) wrote = SettingsFiles().Length > 0)

        Assert.True(wrote)
        Dim oSetting As New clsSettings()
        clsSettings.Load(oSetting)
        Assert.Equal(oSetting.UserName, frm.txtUser.Text)
        Assert.Same(frm.tpHcpcs, frm.tc.SelectedTab)
        Assert.True(frm.rdoDiagnostic.Checked)
    End Sub

End Class
