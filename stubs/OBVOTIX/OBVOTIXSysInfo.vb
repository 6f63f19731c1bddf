' Stand-in for the OBVOTIX library's About box body: a picture and the program's details.
Imports System.Net.NetworkInformation

Public Class OBVOTIXSysInfo
    Inherits UserControl

    Private ReadOnly picPicture As New PictureBox With {.Dock = DockStyle.Left, .Width = 160, .SizeMode = PictureBoxSizeMode.Zoom}
    Private ReadOnly lblTitle As New Label With {.Dock = DockStyle.Top, .Height = 32, .Font = New Font(Font.FontFamily, 14, FontStyle.Bold)}
    Private ReadOnly lblVersion As New Label With {.Dock = DockStyle.Top, .Height = 24}
    Private ReadOnly lblApplicationID As New Label With {.Dock = DockStyle.Top, .Height = 24}
    Private ReadOnly lblDescription As New Label With {.Dock = DockStyle.Top, .Height = 80}
    Private ReadOnly lblDisclaimer As New Label With {.Dock = DockStyle.Bottom, .Height = 80}

    Public Sub New()
        ' Docked controls added last take their place first, so the top labels go in from the bottom up.
        Controls.AddRange(New Control() {lblDescription, lblApplicationID, lblVersion, lblTitle, lblDisclaimer, picPicture})
    End Sub

    Public Property Picture As Image
        Get
            Return picPicture.Image
        End Get
        Set(ByVal value As Image)
            picPicture.Image = value
        End Set
    End Property

    Public Property Title As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            lblTitle.Text = value
        End Set
    End Property

    Public Property Version As String
        Get
            Return lblVersion.Text
        End Get
        Set(ByVal value As String)
            lblVersion.Text = value
        End Set
    End Property

    Public Property Description As String
        Get
            Return lblDescription.Text
        End Get
        Set(ByVal value As String)
            lblDescription.Text = value
        End Set
    End Property

    Public Property ApplicationID As String
        Get
            Return lblApplicationID.Text
        End Get
        Set(ByVal value As String)
            lblApplicationID.Text = value
        End Set
    End Property

    Public Property Disclaimer As String
        Get
            Return lblDisclaimer.Text
        End Get
        Set(ByVal value As String)
            lblDisclaimer.Text = value
        End Set
    End Property

    ''' <summary>Whether a network is available, so that mail and the web can be reached.</summary>
    Public ReadOnly Property HasInternetAccess As Boolean
        Get
            Return NetworkInterface.GetIsNetworkAvailable()
        End Get
    End Property
End Class
