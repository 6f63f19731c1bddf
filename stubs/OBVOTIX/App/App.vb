' Stand-in for the OBVOTIX library's application helpers.
Imports System.Reflection
Imports System.Runtime.CompilerServices

Namespace App

    Public Class App
        ''' <summary>The version of the program's own assembly, the one that asks.</summary>
        Public Shared ReadOnly Property InstalledVersionString As String
            <MethodImpl(MethodImplOptions.NoInlining)>
            Get
                Return Assembly.GetCallingAssembly().GetName().Version.ToString()
            End Get
        End Property
    End Class

    Public Class IDE
        Public Shared Function InIDE() As Boolean
            Return Debugger.IsAttached
        End Function
    End Class

    Public Class ProcessCount
        ''' <summary>
        ''' The window's process plus the programs it started that still run. A window handle here
        ''' belongs to this process, whose children are read from /proc; zombies are left out.
        ''' </summary>
        Public Shared Function GetProcessCount(ByVal hWnd As IntPtr) As Integer
            Dim owner = Process.GetCurrentProcess().Id
            Dim count = 1
            For Each folder In IO.Directory.GetDirectories("/proc")
                If Not IsNumeric(IO.Path.GetFileName(folder)) Then Continue For
                Dim stat As String
                Try
                    stat = IO.File.ReadAllText(IO.Path.Combine(folder, "stat"))
                Catch ex As IO.IOException
                    Continue For ' the process ended while being read
                End Try
                ' After "pid (name) " come the state and the parent's pid.
                Dim fields = stat.Substring(stat.LastIndexOf(")"c) + 2).Split(" "c)
                If fields(0) <> "Z" AndAlso CInt(fields(1)) = owner Then count += 1
            Next
            Return count
        End Function
    End Class

    Public Class RemoteSupport
        ''' <summary>Starts the remote-assistance program, inviting a helper.</summary>
        Public Shared Sub StartRemoteSupport()
            Process.Start(New ProcessStartInfo("msra.exe", "/novice") With {.UseShellExecute = False})
        End Sub
    End Class

End Namespace
