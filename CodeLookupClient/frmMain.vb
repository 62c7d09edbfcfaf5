' Windows form that looks up HCPCS and ICD-9 code descriptions through a web service client,
' sending the user name, password and optional proxy typed on the setup tab. Load reads
' clsSettings into the window bounds and setup text boxes, and Closed and the Save button write
' them back. Each lookup first passes TrialEnd, checks its input, builds a new client, attaches a
' fresh auth header and proxy from the current text boxes, then shows the service's output or an
' error message.
Option Strict On
Option Explicit On 

Imports System.Windows.Forms
Imports Calvirix.Lib

Partial Public Class frmMain

    ''' <summary>
    ''' Created in Load and reused by Closed and cmdSave_Click, so those handlers rely on Load
    ''' having run first.
    ''' </summary>
    Private moSetting As clsSettings
    ''' <summary>
    ''' Counts lookups made under the guest user name; held only in memory and reset to 0 on each
    ''' load.
    ''' </summary>
    Private mnCount As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region "load setting"

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' setup
        moSetting = New clsSettings()
        clsSettings.Load(moSetting)

        With moSetting
            ' Forcing Normal first makes the saved Location and Size apply to the restored window
            ' rather than a minimized or maximized one.
            WindowState = FormWindowState.Normal
            Location = .WindowPosition
            Size = .WindowSize
        End With

        ' components
        rdoDiagnostic.Checked = True

        ' password
        txtPassword.PasswordChar = "*"c
        cmdHideShow.Text = "Show"

        With moSetting
            txtPassword.Text = .Password
            txtUser.Text = .UserName
            txtProxyServer.Text = .ProxyServer
        End With

        ' default tab
        tc.SelectedTab = tpHcpcs

        mnCount = 0

    End Sub

    Private Sub frmMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        ' windows: the normal bounds, also when the form is closed minimized or maximized
        With moSetting
            If WindowState = FormWindowState.Normal Then
                .WindowPosition = Location
                .WindowSize = Size
            Else
                ' RestoreBounds still holds the normal-state rectangle here, so the next Load
                ' restores a usable size.
                .WindowRect = RestoreBounds
            End If
        End With

        ' save
        clsSettings.Save(moSetting)
    End Sub

#End Region

#Region "Menu"
    Private Sub mnuFileSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSetup.Click
        tc.SelectedTab = tpSetup
    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        Me.Close()
    End Sub

    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        Dim ofrm As New frmAbout
        ofrm.ShowDialog()
        ofrm.Dispose()
    End Sub

#End Region

#Region "Setup"
    Private Sub cmdHideShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHideShow.Click
        With txtPassword
            ' ChrW(0) turns masking off; the button caption always names the action the next click
            ' performs.
            If .PasswordChar = "*"c Then
                .PasswordChar = ChrW(0)
                cmdHideShow.Text = "Hide"
            Else
                .PasswordChar = "*"c
                cmdHideShow.Text = "Show"
            End If
        End With
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        With moSetting
            ' Lookups read the text boxes directly, so edits apply to lookups even before they are
            ' saved here.
            .Password = txtPassword.Text.Trim()
            .UserName = txtUser.Text.Trim()
            .ProxyServer = txtProxyServer.Text.Trim()
        End With
        clsSettings.Save(moSetting)
    End Sub
#End Region

#Region "Main program"

    Private Sub cmdGetHcpcs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetHcpcs.Click


        If TrialEnd() Then
            Exit Sub
        End If

        ' Writing the trimmed value back shows the user exactly what is sent.
        txtCode.Text = txtCode.Text.Trim()

        If txtCode.Text.Length = 0 Then
            MsgBox("You did not enter an HCPCS code.", MsgBoxStyle.Information)
            Exit Sub
        End If


        Dim oCode As New net.calvirix_computing.www.CodeLookup
        With oCode
            SetupUserInfo(.AuthHeaderValue)
            SetupProxyServer(.Proxy)

            Dim sShort, sLong As String

            Try
                ' Clearing first keeps a failed call from leaving the previous code's descriptions
                ' on screen.
                txtShort.Text = ""
                txtLong.Text = ""

                .GetHcpcsDescription(txtCode.Text.Trim(), sShort, sLong)

                txtShort.Text = sShort
                txtLong.Text = sLong

            Catch ex As Exception
                ExceptionMsg(ex)
            End Try

        End With


    End Sub

    Private Sub cmdGetIcd9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGetIcd9.Click

        If TrialEnd() Then
            Exit Sub
        End If

        Dim sCode As String
        sCode = txtIcd9.Text.Trim()

        If sCode.Length = 0 Then
            MsgBox("You did not enter an ICD-9 code.", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim oCode As New net.calvirix_computing.www.CodeLookup

        ' Dots are removed before the call, so "250.00" is sent as "25000".
        Dim sCodeItems() As String = sCode.Split(New Char() {"."c})
        sCode = Join(sCodeItems, "")

        Dim sService As String
        ' The radio button chooses which service string is passed; anything other than Diagnostic
        ' sends "3".
        If rdoDiagnostic.Checked Then
            sService = "1"
        Else
            sService = "3"
        End If

        With oCode
            SetupUserInfo(.AuthHeaderValue)
            SetupProxyServer(.Proxy)

            Dim sDescription As String

            Try
                txtIcd9Desc.Text = ""

                .GetICD9Description(sService, sCode, sDescription)

                txtIcd9Desc.Text = sDescription

            Catch ex As Exception
                ExceptionMsg(ex)
            End Try

        End With
    End Sub

    ''' <summary>
    ''' A new header is built on every call and replaces the client's header through ByRef.
    ''' </summary>
    Private Sub SetupUserInfo(ByRef oHeader As net.calvirix_computing.www.AuthHeader)
        Dim oAuth As New net.calvirix_computing.www.AuthHeader

        oAuth.sPassword = txtPassword.Text.Trim()
        oAuth.sUserName = txtUser.Text.Trim()

        oHeader = oAuth

    End Sub

    Private Sub SetupProxyServer(ByRef o As System.Net.IWebProxy)
        Dim sProxy As String
        sProxy = txtProxyServer.Text.Trim()
        ' With an empty box the client's existing proxy is left unchanged; True bypasses the proxy
        ' for local addresses.
        If sProxy.Length > 0 Then
            o = New System.Net.WebProxy(sProxy, True)
        End If
    End Sub

#End Region

#Region "Shared module"
    ''' <summary>
    ''' Any exception from a lookup is reported as a connection problem, with the exception message
    ''' appended.
    ''' </summary>
    Private Sub ExceptionMsg(ByVal ex As Exception)
        MsgBox("Web Service failed. Check your internet connection." + vbCrLf _
            + "Try www.google.com to test your internet connection." + vbCrLf + vbCrLf _
            + "Error:" + ex.Message, MsgBoxStyle.Information)
    End Sub

#End Region

#Region "Trial end"

    Private Function TrialEnd() As Boolean

        Dim bResult As Boolean = False
        ' Only the fixed guest name, compared after trimming and upper-casing, is limited; other
        ' users always get False.
        If txtUser.Text.Trim().ToUpper() = "GUEST@VENDOR.EXAMPLE" Then
            mnCount += 1
            ' Calls 1 to 5 pass; on the sixth, mnCount reaches 6, is blocked and drops back to 5,
            ' so every later call is blocked too. Lookups with an empty code still count, since
            ' TrialEnd runs before validation.
            If mnCount > 5 Then
                bResult = True
                mnCount -= 1
            End If
        End If

        If bResult Then
            ' block it
            Dim ofrm As New frmRegister
            ' The registration dialog is modal, and its result does not change the blocked outcome
            ' returned below.
            ofrm.ShowDialog()
        End If

        Return bResult
    End Function

#End Region


End Class
