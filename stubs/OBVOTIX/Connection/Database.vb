' Stand-in for the OBVOTIX library's AS400 connection: the ODBC data source AS400.
Imports System.Data.Odbc

Namespace Connection

    Public Class Database
        Private Shared mDefault As Database

        ''' <summary>The connection made with IsDefault True, which the program's classes use.</summary>
        Public Shared ReadOnly Property [Default] As Database
            Get
                Return mDefault
            End Get
        End Property

        Public ReadOnly Property Connection As OdbcConnection
        Public ReadOnly Property UserID As String

        Public Sub New(ByVal IsDefault As Boolean)
            If IsDefault Then mDefault = Me
        End Sub

        ''' <summary>Opens the data source AS400 as UserID; on failure shows the driver's message unless Silent.</summary>
        Public Function Open(ByVal UserID As String, ByVal Password As String, ByVal Silent As Boolean) As Boolean
            Dim builder As New OdbcConnectionStringBuilder With {.Dsn = "AS400"}
            builder("UID") = UserID
            builder("PWD") = Password
            Dim candidate As New OdbcConnection(builder.ConnectionString)
            Try
                candidate.Open()
            Catch ex As OdbcException
                candidate.Dispose()
                If Not Silent Then MessageBox.Show(ex.Message, "AS400", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
            _Connection = candidate
            _UserID = UserID
            Return True
        End Function

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

End Namespace
