Imports System.Reflection

''' <summary>
''' Helpers for driving the forms: a modal window (MsgBox, dialog, or the main form shown by
''' modMain) is handed to a check and closed from a timer, so no test hangs on it.
''' </summary>
Friend Module Driver

    ''' <summary>
    ''' A main form shown as modMain shows it, on a first start (no settings file), with the given
    ''' credentials in the Setup tab, or the defaults when none are given.
    ''' </summary>
    Function ShowMain(Optional ByVal sUser As String = Nothing, Optional ByVal sPassword As String = "") As frmMain
        Array.ForEach(SettingsFiles(), AddressOf File.Delete)
        Dim frm As New frmMain
        frm.Show()
        If sUser IsNot Nothing Then
            frm.txtUser.Text = sUser
            frm.txtPassword.Text = sPassword
        End If
        Return frm
    End Function

    Function CloseModal(ByVal act As Action, Optional ByVal look As Action(Of Form) = Nothing) As Form
        Dim seen As Form = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso seen Is Nothing Then seen = f
                               Next
                               If seen Is Nothing Then Exit Sub
                               t.Stop()
                               If look IsNot Nothing Then look(seen)
                               If seen.Visible Then seen.Close()
                           End Sub
        t.Start()
        act()
        t.Stop()
        Return seen
    End Function

    ''' <summary>
    ''' Clicks the button; returns the text of the MsgBox the click shows (read from Mono's message box
    ''' form), or Nothing when it shows none.
    ''' </summary>
    Function Click(ByVal oButton As Button) As String
        Dim f As Form = CloseModal(AddressOf oButton.PerformClick)
        If f Is Nothing Then Return Nothing
        Return CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
    End Function

    ''' <summary>
    ''' The settings files under the application data folder. clsSettings names its folders after the
    ''' entry assembly, which the test runner's domain lacks, so the folder is searched.
    ''' </summary>
    Function SettingsFiles() As String()
        Return Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), _
                                  "UserSettings.xml", SearchOption.AllDirectories)
    End Function

End Module
