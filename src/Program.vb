Module Program

    ' Runs the screen named on the command line, RSTMobileDevice when none is named.
    Public Sub Main(ByVal args() As String)
        Application.Run(Activator.CreateInstance(Type.GetType("ZendeRio." & If(args.Length = 0, "RSTMobileDevice", args(0)))))
    End Sub

End Module
