''' <summary>
''' Runs the consent form when the first argument is "consent", otherwise the main form.
''' </summary>
Module Program
    <STAThread>
    Sub Main(args As String())
        Application.EnableVisualStyles()
        If args.Length > 0 AndAlso args(0) = "consent" Then
            Application.Run(New ConsentManagerForm())
        Else
            Application.Run(New MainForm())
        End If
    End Sub
End Module
