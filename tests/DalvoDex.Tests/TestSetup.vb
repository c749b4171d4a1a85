' The screens and services share module-level globals, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestSetup
    ''' <summary>Points the app's globals at the test output folder, as Program.Main does.</summary>
    Sub UseOutputFolder()
        CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Device.widthDisplay = 240
    End Sub
End Module
