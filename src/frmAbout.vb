''' <summary>
''' About dialog whose caption is rebuilt on load from the application title.
''' </summary>
Public Class frmAbout

    Private Sub mnuAppFileExit_Click(sender As System.Object, e As System.EventArgs) Handles mnuAppFileExit.Click
        '  Close this form.
        Me.Close()
    End Sub

    Private Sub mnuAppHelpEMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAppHelpEMail.Click
        ' The wait cursor shows while Contact.SendEMail runs and is reset only after the call
        ' returns.
        Me.Cursor = Cursors.WaitCursor
        '  Send EMail message.
        Contact.SendEMail()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuAppHelpOnlineSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAppHelpOnlineSupport.Click
        ' The same wait-cursor pattern covers launching the support site.
        Me.Cursor = Cursors.WaitCursor
        '  Launch our web site.
        Contact.GotoWeb("http://www.vendorsupport.example")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub frmAbout_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim strName As String
        '  Set up the form.
        Me.Text = ("About " & sysAbout.Title)
        ' Both contact items follow sysAbout.HasInternetAccess, so without access neither can be
        ' clicked.
        mnuAppHelpEMail.Enabled = sysAbout.HasInternetAccess
        mnuAppHelpOnlineSupport.Enabled = sysAbout.HasInternetAccess
        '  Get the name of this program from the application information.
        If My.Application.Info.Title <> "" Then
            strName = My.Application.Info.Title
        Else
            '  If the title property is empty in the AssemblyInfo.vb file, use the assembly name without its extension.
            strName = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        '  Set the about form title.
        Me.Text = String.Format("About {0}", strName)

        '  Add the copyright date to the sysAbout.Disclaimer property.
        sysAbout.Disclaimer = "Copyright © " & Year(Now) & ", Talrazo Associates, Limited, all rights reserved.  Unauthorized duplication is a violation of applicable laws."

    End Sub

End Class
