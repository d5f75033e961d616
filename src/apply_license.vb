Imports System.Reflection
Imports garridor.XLLModule1
''' <summary>
''' Form that applies a license key only when the running assembly's version number is at least the
''' minimum version string fetched from a server; otherwise it tells the user to upgrade.
''' </summary>
Public Class apply_license

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim url As String = XLLContainer.getURLString(mainurlforapisetting + "activeclientversiongtfe")
        Dim assemblyversion As String = Assembly.GetExecutingAssembly().GetName().Version.ToString
        url = CInt(url.Replace(".", ""))
        assemblyversion = CInt(assemblyversion.Replace(".", ""))
        ' The key is applied only when the installed version is at least the server's minimum.
        If CInt(assemblyversion) >= CInt(url) Then
            ' The text box content is passed as the license key.
            AddinModule.CurrentInstance.ApplyLicense(TextEdit1.Text)
        Else
            MsgBox("Please upgrade to the latest version of the software to apply this license. Check the versions at https://alnovia.com")
            ' Returning here skips the later Close call.
            Me.Close()
            Return
        End If

        Me.Close()

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://alnovia.com")
    End Sub

    Private Sub apply_license_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
