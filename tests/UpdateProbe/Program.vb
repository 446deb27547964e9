' Served as the update in the CyriTo test: records the arguments it was started with.
Module Program
    Sub Main(args As String())
        IO.File.WriteAllText(Environment.GetEnvironmentVariable("HOME") & "/update-args.txt", String.Join(" ", args))
    End Sub
End Module
