Imports System.Windows.Forms
Imports OBVOTIX.App
Imports OBVOTIX.Connection

Partial Friend Class frmMain
    Private AS400 As Database    'AS400 connection class
    Private Attendance As Attendance

    Private Sub mnuHelpRemote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpRemote.Click
        Me.Cursor = Cursors.WaitCursor
        Call RemoteSupport.StartRemoteSupport()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub EnableGo(ByVal NewEnabled As Boolean)
        ' change the go button status
        ' and then adjust the form's accept button accordingly.
        cmdGo.Enabled = NewEnabled
        ' Enter triggers Go only while Go is enabled.
        AcceptButton = If(cmdGo.Enabled, cmdGo, Nothing)
    End Sub

    Private Sub Signon_Login(sender As Object, e As LoginEventArgs) Handles Signon.Login
        ' Set the mouse pointer to the hourglass.
        Cursor = Cursors.WaitCursor
        ' Repaints before Open blocks the UI thread, so the wait cursor shows.
        Refresh()

        ' If the user pass the login
        If (AS400.Open(Signon.UserID, Signon.Password, False)) Then
            ' Pass the connection to the user control.
            Signon.Database = AS400

            ' Get application license information.
            If (Signon.CheckLicenseStatus()) Then
                ' disable the Login button
                Signon.LoginEnabled = False

                ' Call the AS400 function to add pending entries.
                Attendance.Send(AS400.UserID)

                ' Enable the go button.
                EnableGo(True)

                ' Now that we are logged in we can start redrawing the sessions tools.
                Signon.ResumeRedrawingSessionTools()
            Else
                ' We do not have a license for this application
                Close()
            End If
        End If

        ' Set the mouse pointer back to the default.
        Cursor = Cursors.Default

    End Sub

    Private Sub mnuAppFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAppFileExit.Click
        Me.Close()
    End Sub

    Private Sub mnuAppHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAppHelpAbout.Click
        ' create an instance of the about form.
        Using frmAbout As New frmAbout
            ' show the about form in the center of the parent form.
            frmAbout.StartPosition = FormStartPosition.CenterParent
            frmAbout.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Go is enabled only after a login that passed the licence check, so AS400.UserID is already
    ''' set here.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' Set the mouse pointer to the hourglass.
        Cursor = Cursors.WaitCursor

        ' Call the AS400 function to add pending entries.
        Attendance.Send(AS400.UserID)

        ' Set the mouse pointer back to the default.
        Cursor = Cursors.Default
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Continue loading the form only if the user meets all the system 
        ' and application (license) requirements.
        If Not Signon.MeetsRequirements(True, False) Then
            ' Closing here runs FormClosed. Login is still enabled then, so no connection close is
            ' attempted.
            Close()
        End If
    End Sub

    Private Sub PutControlBelowLoginBox(ctrl As Control)
        ' Reduce the size of the login box so we can fit the control below 
        ' it without increasing the height of the form.
        With Signon.LoginBox
            ' The box gives up the control's height plus its vertical margin, so the form keeps
            ' its height. A 23-pixel button with a vertical margin of 6 takes 29 pixels from the
            ' box.
            .Height -= ctrl.Height + ctrl.Margin.Vertical
        End With

        ' Lock the height of the login box to its current height.
        Signon.LoginPanel.RowStyles(0).SizeType = SizeType.Absolute
        ' The fixed row must hold the box plus its padding. It has to be fixed before the percent
        ' row is added, so that the new row gets only the leftover space.
        Signon.LoginPanel.RowStyles(0).Height = Signon.LoginBox.Height + Signon.LoginBox.Padding.Vertical
        ' Create a new row and set its height to 100%, so it takes up all the free space.
        Signon.LoginPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        ' Move the control to the new table cell. 
        ctrl.Parent = Signon.LoginPanel
        ' Row 1 exists only because of the row style added above.
        Signon.LoginPanel.SetRow(ctrl, 1)

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Temporarily disable the drawing of session tools (App Title, WorkstationUser, WorkstationID)
        Signon.StopRedrawingSessionTools()

        ' Set the form caption
        Me.Text = String.Format("PC/JIMS - Attendence Notification System {0}", App.App.InstalledVersionString)

        ' Initialise AS400 connection class
        AS400 = New Database(True)
        ' Both objects are created in Load, before Login, Go or FormClosed can use them.
        Attendance = New Attendance()

        ' Take the go button and move it below the login box. 
        PutControlBelowLoginBox(cmdGo)

    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Outside the IDE, a count above 1 means other work windows are still open, so the close
        ' is cancelled.
        If (Not IDE.InIDE() AndAlso ProcessCount.GetProcessCount(Me.Handle) > 1) Then
            MessageBox.Show("You must close active transaction or report windows before exit.", "OBVOTIX/Bailiff", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stop processing sessions
        Signon.StopRedrawingSessionTools()

        ' Remove the connection object.
        Signon.Database = Nothing

        ' Close the AS400 ODBC connection
        If Not Signon.LoginEnabled Then
            ' LoginEnabled is set to False only after Open and the licence check have both passed.
            AS400.Close()
        End If

        ' Release the Bailiff object.
        Attendance = Nothing

        AS400 = Nothing

    End Sub


End Class
