' Stand-in for the OBVOTIX library's contact helpers: the desktop's xdg-open opens each address.
Public Class Contact
    Public Shared Sub SendEMail()
        GotoWeb("mailto:support@vendorsupport.example")
    End Sub

    Public Shared Sub GotoWeb(ByVal url As String)
        Process.Start(New ProcessStartInfo("xdg-open", url) With {.UseShellExecute = False})
    End Sub
End Class
