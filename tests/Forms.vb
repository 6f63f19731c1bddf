''' <summary>
''' Runs the program's forms in a test: shows them, and closes each message box that a step opens.
''' </summary>
Module Forms

    ''' <summary>Shows the form and lets its Load and Shown run.</summary>
    Function Shown(Of T As {Form, New})() As T
        Dim form As New T()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Runs the step and returns the captions of the message boxes it opened, closing each.</summary>
    Function MessagesOf(ByVal stepToRun As Action) As List(Of String)
        Dim captions As New List(Of String)
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
                        captions.Add(box.Text)
                        box.Close()
                    Next
                End Sub
            closer.Start()
            stepToRun()
        End Using
        Return captions
    End Function

End Module
