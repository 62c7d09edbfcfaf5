Imports System.Drawing
Imports Calvirix.Lib

Public Class StartTests

    <Fact>
    Public Sub FirstStartWritesDefaultsFillsSetupAndSelectsHcpcsDiagnostic()
        Array.ForEach(SettingsFiles(), AddressOf File.Delete)
        Dim wrote As Boolean
        ' modMain.main shows the main form modally. The check runs while it is open, so the
        ' settings file must be written before the form closes. CloseModal returns that form for
        ' the assertions.
        Dim frm As frmMain = CloseModal(AddressOf modMain.main, Sub(f) wrote = SettingsFiles().Length > 0)

        Assert.True(wrote)
        Dim oSetting As New clsSettings()
        clsSettings.Load(oSetting)
        Assert.Equal(oSetting.UserName, frm.txtUser.Text)
        Assert.Same(frm.tpHcpcs, frm.tc.SelectedTab)
        Assert.True(frm.rdoDiagnostic.Checked)
    End Sub

    <Fact>
    Public Sub WindowPositionAndSizeSavedOnCloseAreRestored()
        Dim frm As frmMain = ShowMain()
        frm.Location = New Point(123, 87)
        frm.Size = New Size(640, 500)
        ' Closing is expected to save the location and size, which a new form then reads back when
        ' shown.
        frm.Close()

        frm = New frmMain
        frm.Show()
        Assert.Equal(New Point(123, 87), frm.Location)
        Assert.Equal(New Size(640, 500), frm.Size)
        frm.Close()
    End Sub

End Class
