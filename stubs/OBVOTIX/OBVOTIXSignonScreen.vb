' Stand-in for the OBVOTIX library's sign-on screen: a picture above the login box, the session
' tools painted along the top, and the requirement and licence checks.
Imports System.Data.Odbc
Imports OBVOTIX.Connection

Public Class OBVOTIXSignonScreen
    Inherits UserControl

    Private Const SessionToolsHeight As Integer = 60
    Private ReadOnly picImage As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
    Private ReadOnly txtUserID As New TextBox With {.Location = New Point(100, 25), .Width = 280}
    Private ReadOnly txtPassword As New TextBox With {.Location = New Point(100, 60), .Width = 280, .PasswordChar = "*"c}
    Private ReadOnly cmdLogin As New Button With {.Location = New Point(280, 115), .Size = New Size(100, 23), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
    Private mDrawSessionTools As Boolean = True

    ''' <summary>The panel along the bottom whose first row holds LoginBox.</summary>
    Public ReadOnly LoginPanel As New TableLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 220, .ColumnCount = 1, .RowCount = 1, .Padding = New Padding(150, 0, 0, 0)}
    Public ReadOnly LoginBox As New GroupBox With {.Size = New Size(400, 155), .Anchor = AnchorStyles.Top Or AnchorStyles.Left}

    Public Event Login(ByVal sender As Object, ByVal e As LoginEventArgs)

    ''' <summary>The application whose licence CheckLicenseStatus reads.</summary>
    Public Property CheckLicenseForAppID As String
    ''' <summary>The connection handed in after it was opened.</summary>
    Public Property Database As Database

    Public Sub New()
        Padding = New Padding(0, SessionToolsHeight, 0, 0)
        LoginBox.Controls.AddRange(New Control() {
            New Label With {.Text = "User ID", .Location = New Point(15, 28), .AutoSize = True}, txtUserID,
            New Label With {.Text = "Password", .Location = New Point(15, 63), .AutoSize = True}, txtPassword, cmdLogin})
        LoginPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        LoginPanel.Controls.Add(LoginBox, 0, 0)
        Controls.AddRange(New Control() {picImage, LoginPanel})
        AddHandler cmdLogin.Click, Sub() RaiseEvent Login(Me, New LoginEventArgs())
    End Sub

    Public Property FrameCaption As String
        Get
            Return LoginBox.Text
        End Get
        Set(ByVal value As String)
            LoginBox.Text = value
        End Set
    End Property

    Public Property LoginCaption As String
        Get
            Return cmdLogin.Text
        End Get
        Set(ByVal value As String)
            cmdLogin.Text = value
        End Set
    End Property

    Public Property Image As Image
        Get
            Return picImage.Image
        End Get
        Set(ByVal value As Image)
            picImage.Image = value
        End Set
    End Property

    Public Property LoginEnabled As Boolean
        Get
            Return cmdLogin.Enabled
        End Get
        Set(ByVal value As Boolean)
            cmdLogin.Enabled = value
        End Set
    End Property

    Public ReadOnly Property UserID As String
        Get
            Return txtUserID.Text
        End Get
    End Property

    Public ReadOnly Property Password As String
        Get
            Return txtPassword.Text
        End Get
    End Property

    ''' <summary>
    ''' True when the AS400's licence table holds an unexpired licence for CheckLicenseForAppID;
    ''' otherwise the user is told that the program is not licensed.
    ''' </summary>
    Public Function CheckLicenseStatus() As Boolean
        Using cmd As New OdbcCommand("SELECT COUNT(*) FROM license WHERE app_id = ? AND expires >= CURRENT_DATE", Database.Connection)
            cmd.Parameters.AddWithValue("app_id", CheckLicenseForAppID)
            If CInt(cmd.ExecuteScalar()) > 0 Then Return True
        End Using
        MessageBox.Show(String.Format("{0} is not licensed for use.", CheckLicenseForAppID), "License", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Return False
    End Function

    ''' <summary>
    ''' System: the primary screen's working area holds the parent form. License: CheckLicenseStatus.
    ''' </summary>
    Public Function MeetsRequirements(ByVal SystemRequirements As Boolean, ByVal LicenseRequirements As Boolean) As Boolean
        If SystemRequirements Then
            Dim needed = ParentForm.Size
            Dim available = Screen.PrimaryScreen.WorkingArea.Size
            If needed.Width > available.Width OrElse needed.Height > available.Height Then
                MessageBox.Show(String.Format("This program needs a screen of at least {0} x {1} pixels.", needed.Width, needed.Height), "System Requirements", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return False
            End If
        End If
        Return Not LicenseRequirements OrElse CheckLicenseStatus()
    End Function

    Public Sub StopRedrawingSessionTools()
        mDrawSessionTools = False
        Refresh()
    End Sub

    Public Sub ResumeRedrawingSessionTools()
        mDrawSessionTools = True
        Refresh()
    End Sub

    ''' <summary>Paints the session tools: the program's title, the workstation user and ID.</summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If Not mDrawSessionTools Then Return
        Dim user = If(Database Is Nothing, Environment.UserName, Database.UserID)
        Using bold As New Font(Font, FontStyle.Bold)
            e.Graphics.DrawString(Application.ProductName, bold, Brushes.Black, 4, 4)
        End Using
        e.Graphics.DrawString("Workstation User: " & user, Font, Brushes.Black, 4, 24)
        e.Graphics.DrawString("Workstation ID: " & Environment.MachineName, Font, Brushes.Black, 4, 40)
    End Sub
End Class

Public Class LoginEventArgs
    Inherits EventArgs
End Class
