Imports System.Data.Odbc
Imports OBVOTIX.Connection

''' <summary>
''' The user's attendance entries on the AS400.
''' </summary>
Public Class Attendance

    ''' <summary>
    ''' Calls the AS400 function that adds the pending entries of UserID, through the program's
    ''' AS400 connection.
    ''' </summary>
    Public Sub Send(ByVal UserID As String)
        Using cmd As New OdbcCommand("SELECT add_pending_entries(?)", Database.Default.Connection)
            cmd.Parameters.AddWithValue("UserID", UserID)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
