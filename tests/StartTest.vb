' Tests run one after another: starting the program while a test's form opens its connection to the
' display makes that connection fail at times.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTest
    <Fact>
    Public Sub ProgramComesUpAndStaysRunning()
        Dim dInfo As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FormulaTestEval.exe") & """")
        dInfo.UseShellExecute = False
        dInfo.RedirectStandardError = True
        Using dProcess = Process.Start(dInfo)
            Dim dErrors = dProcess.StandardError.ReadToEndAsync()
            Assert.False(dProcess.WaitForExit(8000), "the program ended: " & If(dProcess.HasExited, dErrors.Result, ""))
            dProcess.Kill()
            dProcess.WaitForExit()
            Assert.DoesNotContain("Exception", dErrors.Result)
        End Using
    End Sub
End Class
