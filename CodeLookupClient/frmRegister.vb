Option Strict Off
Option Explicit On
Public Class frmRegister
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Start 0 with length 35 spans the whole 35-character label text, so the link area must be
    ''' resized if that text changes. The link data is not read on click.
    ''' </summary>
    Private Sub frmRegister_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lnkCompany.Links.Add(0, 35, "www.samplecoders.example")
    End Sub

    ''' <summary>
    ''' Both the link and the Register button open the sign-up page and then close this dialog.
    ''' </summary>
    Private Sub lnkCompany_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCompany.LinkClicked
        UserRegister()
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdRegister_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRegister.Click
        UserRegister()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the address in the user's default browser. Mono finds xdg-open for a URL but does not run
    ''' it, so under Linux xdg-open is started directly.
    ''' </summary>
    Private Sub UserRegister()
        Const sUrl As String = "https://www.samplecoders.example/register/csregister.aspx"
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            System.Diagnostics.Process.Start("xdg-open", sUrl)
        Else
            System.Diagnostics.Process.Start(sUrl)
        End If
    End Sub
End Class
