''' <summary>
''' Tests drive F_Main through its buttons and text boxes, and the kernel's formula evaluator
''' directly. Each form test shows a fresh form, clicks a button and reads the result and error
''' boxes. The kernel test depends on variables lasting between evaluations until Finalize_FEEngine
''' resets them. The RegisterCtrl test puts a slow fake RegSvr32 first on PATH to check that the
''' call waits for it.
''' </summary>
Public Class F_MainTests
    Private Shared Function ShownForm() As F_Main
        Dim dForm As New F_Main()
        dForm.Show()
        Return dForm
    End Function

    <Fact>
    Public Sub EvalGivesTheKernelAndJScriptResults()
        Using dForm = ShownForm()
            dForm.CMD_Eval.PerformClick()
            Assert.Equal("166,23", dForm.TXT_Result.Text)
            Assert.Equal("166,23", dForm.TXT_ResultB.Text)
            Assert.Equal("", dForm.TXT_Err.Text)
        End Using
    End Sub

    <Fact>
    Public Sub KernelKeepsItsEngineUntilFinalized()
        Assert.Equal("number", BELRALINKernel.M_FormulaEval.BELRALINFormulaEval("var kept = 1; typeof kept"))
        ' The asserts expect a leading space and equals sign to be ignored, and a bare "=" to give
        ' an empty string.
        Assert.Equal("number", BELRALINKernel.M_FormulaEval.BELRALINFormulaEval(" =typeof kept"))
        Assert.Equal("", BELRALINKernel.M_FormulaEval.BELRALINFormulaEval("="))
        BELRALINKernel.M_FormulaEval.Finalize_FEEngine()
        ' Once the engine is finalized, the variable from earlier calls is gone.
        Assert.Equal("undefined", BELRALINKernel.M_FormulaEval.BELRALINFormulaEval("typeof kept"))
    End Sub

    <Fact>
    Public Sub Eval2AndEval3GiveTheScriptControlResult()
        Using dForm = ShownForm()
            dForm.CMD_Eval2.PerformClick()
            Assert.Equal("123", dForm.TXT_Result2.Text)
            ' Here left("1 123",2) is "1 ", which starts with a digit, so VBX_iif picks "A" and
            ' trim leaves "A".
            dForm.TXT_Formula2.Text = "trim(VBX_iif(VBX_StartsWithNumber(left(""1 123"",2)),""A"",mid(""1 123"",2)))"
            dForm.CMD_Eval3.PerformClick()
            Assert.Equal("A", dForm.TXT_Result2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Eval2ShowsTheCompileError()
        Using dForm = ShownForm()
            dForm.TXT_Formula2.Text = "mid(""abc"",2) & left("
            dForm.CMD_Eval2.PerformClick()
            Assert.Equal("<eval-err>", dForm.TXT_Result2.Text)
            ' The unclosed left( fails to compile, so the result box shows "<eval-err>" and the
            ' error box shows the message.
            Assert.Contains("expected", dForm.TXT_Err2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RegisterCtrlFindsTheScriptControl()
        Assert.True(F_Main.RegisterCtrl())

        ' A RegSvr32 that takes a while must have finished before RegisterCtrl answers.
        Dim dFolder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim dDone = Path.Combine(dFolder, "done")
        Dim dPath = Environment.GetEnvironmentVariable("PATH")
        ' The fake script sleeps one second before touching the done file, so the file exists
        ' afterwards only if RegisterCtrl waited for the process.
        File.WriteAllText(Path.Combine(dFolder, "RegSvr32"), "#!/bin/sh" & vbLf & "sleep 1; touch '" & dDone & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(dFolder, "RegSvr32")).WaitForExit()
        Try
            Environment.SetEnvironmentVariable("PATH", dFolder & ":" & dPath)
            Assert.True(F_Main.RegisterCtrl())
            Assert.True(File.Exists(dDone))
        Finally
            ' PATH is restored in Finally so that later tests find the real programs even when an
            ' assert fails.
            Environment.SetEnvironmentVariable("PATH", dPath)
            Directory.Delete(dFolder, True)
        End Try
    End Sub
End Class
