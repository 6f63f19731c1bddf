Imports OBVOTIX.Connection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The assembly attribute makes tests run one at a time, since they change process-wide state such
''' as PATH and Database.Default.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsSignonWithGoBelowTheLoginBox()
        ' The height is read from a fresh sign-on screen, which frmMain has not changed, and is
        ' used as the reference for the room below the box.
        Dim boxHeight = New OBVOTIX.OBVOTIXSignonScreen().LoginBox.Height
        Using main = Shown(Of frmMain)()
            Assert.EndsWith(GetType(frmMain).Assembly.GetName().Version.ToString(), main.Text)
            ' Row 1 is the second row of LoginPanel, under the row that holds LoginBox.
            Assert.Equal(1, main.Signon.LoginPanel.GetRow(main.cmdGo))
            Assert.True(main.cmdGo.Top >= main.Signon.LoginBox.Bottom)
            ' Go with its margin fits in the room the box gave up.
            Assert.True(main.cmdGo.Bottom + main.cmdGo.Margin.Bottom <= main.Signon.LoginBox.Top + boxHeight + main.Signon.LoginBox.Margin.Bottom)
            Assert.False(main.cmdGo.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SignonRefusesWrongLoginsThenTheUnlicensedProgramCloses()
        Using main = Shown(Of frmMain)()
            ' The code relies on the User ID box coming before the Password box in
            ' LoginBox.Controls.
            Dim boxes = main.Signon.LoginBox.Controls.OfType(Of TextBox)().ToArray()
            Dim login = main.Signon.LoginBox.Controls.OfType(Of Button)().Single()
            Dim signOn = Function(userID As String, password As String)
                             boxes(0).Text = userID
                             boxes(1).Text = password
                             Return MessagesOf(AddressOf login.PerformClick)
                         End Function
            ' Each refused login gives exactly one box, with the connection's caption, and leaves
            ' the form open with Go disabled.
            Assert.Equal({"AS400"}, signOn("", ""))
            Assert.Equal({"AS400"}, signOn("BAILIFF", "wrong"))
            Assert.False(main.IsDisposed)
            Assert.False(main.cmdGo.Enabled)

            ' A correct login that has no licence shows only the License box, and then the form
            ' closes.
            Assert.Equal({"License"}, signOn("BAILIFF", "court"))
            Assert.True(main.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub SendAddsAPendingEntryForTheUserEachTime()
        ' Passing True makes this the default connection, which Attendance.Send uses, so the count
        ' and the sends share one user and connection.
        Dim AS400 As New Database(True)
        Assert.True(AS400.Open("BAILIFF", "court", True))
        Dim entries = Function() As Integer
                          Using cmd As New Odbc.OdbcCommand("SELECT COUNT(*) FROM pending_entries WHERE user_id = ?", AS400.Connection)
                              cmd.Parameters.AddWithValue("user_id", AS400.UserID)
                              Return CInt(cmd.ExecuteScalar())
                          End Using
                      End Function
        ' Rows may already exist, so the count is taken first. For example, 5 before the two sends
        ' must become 7.
        Dim before = entries()
        Dim attendance As New Attendance()
        attendance.Send(AS400.UserID)
        attendance.Send(AS400.UserID)
        Assert.Equal(before + 2, entries())
        AS400.Close()
    End Sub

End Class
