' Fills a support-contact form from the shared dalSharedSupportInfo values when the form loads. It
' also makes the web and email labels clickable, handing their text to the shell so the default
' browser or mail program opens it.
Option Strict On
Option Explicit On 

Public Class SupportInfo

    Private Sub SupportInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetSupportInfo()
    End Sub

    Private Sub SetSupportInfo()
        lblAddress.Text = dalSharedSupportInfo.Address
        lblCityState.Text = dalSharedSupportInfo.City
        ' City, state and zip are joined with comma separators, and an empty state or zip is
        ' skipped, so city "CityX" with zip "12345" shows "CityX, 12345".
        If Not String.IsNullOrEmpty(dalSharedSupportInfo.State) Then lblCityState.Text = lblCityState.Text & ", " & dalSharedSupportInfo.State
        If Not String.IsNullOrEmpty(dalSharedSupportInfo.Zip) Then lblCityState.Text = lblCityState.Text & ", " & dalSharedSupportInfo.Zip
        lblBusinessPhone.Text = "Toll Free : " & dalSharedSupportInfo.BusinessPhone & "  Fax : " & dalSharedSupportInfo.SupportPhone
        lblWeb.Text = dalSharedSupportInfo.Web
        lblEmail.Text = dalSharedSupportInfo.Email
    End Sub

    Private Sub lblWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWeb.Click
        Try
            If lblWeb.Text.StartsWith("http://") = True OrElse lblWeb.Text.StartsWith("https://") = True Then
                System.Diagnostics.Process.Start(lblWeb.Text.ToString)
            Else
                System.Diagnostics.Process.Start("http://" & lblWeb.Text.ToString)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lblEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEmail.Click
        Try
            ' An empty label opens nothing; any launch failure is caught and ignored, so a click
            ' just has no visible effect.
            If lblEmail.Text <> "" Then
                System.Diagnostics.Process.Start("mailto:" & lblEmail.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
