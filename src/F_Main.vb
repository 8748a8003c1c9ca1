' Evaluates formula text with three engines side by side in a Windows Forms window and shows each
' result or error message in paired text boxes. The first button runs the kernel evaluator and
' then a ClearScript JScript engine on the same input. The other two buttons run the VBX
' evaluator. A fourth button registers a COM library through RegSvr32 and then reports whether a
' ScriptControl object can be created.
Imports Microsoft.ClearScript.Windows

Public Class F_Main

    Private Sub CMD_Eval_Click(sender As Object, e As EventArgs) Handles CMD_Eval.Click
        Dim pFormula As String
        pFormula = TXT_Formula.Text
        ' Placeholders are set first, so a result from an earlier click never stays visible if
        ' evaluation throws.
        TXT_Result.Text = "<not evaluated>"
        TXT_Err.Text = ""
        Try
            pFormula = BELRALINKernel.M_FormulaEval.BELRALINFormulaEval(pFormula)
            TXT_Result.Text = pFormula
        Catch ex As Exception
            TXT_Result.Text = "<eval-err>"
            TXT_Err.Text = ex.Message
        End Try
        ' JScript reads TXT_Formula.Text again because pFormula now holds the kernel's result. If
        ' both engines fail, this error message replaces the first one in TXT_Err.
        Try
            Using pJsEngine = New JScriptEngine()
                TXT_ResultB.Text = pJsEngine.Evaluate(TXT_Formula.Text)
            End Using
        Catch ex As Exception
            TXT_ResultB.Text = "<eval-err>"
            TXT_Err.Text = ex.Message
        End Try
    End Sub

    Private Sub CMD_Eval2_Click(sender As Object, e As EventArgs) Handles CMD_Eval2.Click
        Dim pFormula As String
        Dim pOut As Object
        pFormula = TXT_Formula2.Text
        TXT_Result2.Text = "<not evaluated>"
        TXT_Err2.Text = ""
        Try
            pOut = TORTERIO.TORTERIOTools.ISHVBXEvaluator.VBXEvaluate(pFormula)


            ' The evaluator can return an exception object instead of throwing. A case-insensitive
            ' match on the type's full name catches that, for example
            ' System.DivideByZeroException.
            If pOut.GetType().ToString().ToUpper() Like "*EXCEPTION*" Then
                TXT_Result2.Text = "<eval-err>"
                TXT_Err2.Text = DirectCast(pOut, Exception).Message
            Else
                TXT_Result2.Text = pOut.ToString()
            End If
        Catch ex As Exception
            TXT_Result2.Text = "<eval-err>"
            TXT_Err2.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Performs the same steps on the same text boxes as CMD_Eval2_Click.
    ''' </summary>
    Private Sub CMD_Eval3_Click(sender As Object, e As EventArgs) Handles CMD_Eval3.Click
        Dim pFormula As String
        Dim pOut As Object
        pFormula = TXT_Formula2.Text
        TXT_Result2.Text = "<not evaluated>"
        TXT_Err2.Text = ""
        Try
            pOut = TORTERIO.TORTERIOTools.ISHVBXEvaluator.VBXEvaluate(pFormula)


            If pOut.GetType().ToString().ToUpper() Like "*EXCEPTION*" Then
                TXT_Result2.Text = "<eval-err>"
                TXT_Err2.Text = DirectCast(pOut, Exception).Message
            Else
                TXT_Result2.Text = pOut.ToString()
            End If
        Catch ex As Exception
            TXT_Result2.Text = "<eval-err>"
            TXT_Err2.Text = ex.Message
        End Try
    End Sub

    Private Sub CMD_RegisterActiveX_Click(sender As Object, e As EventArgs) Handles CMD_RegisterActiveX.Click
        If (RegisterCtrl()) Then
            MsgBox("ActiveX Registration done", MsgBoxStyle.OkOnly, "ActiveX Registraion")
        Else
            MsgBox("ActiveX Registration failed", MsgBoxStyle.OkOnly, "ActiveX Registraion")
        End If
    End Sub

    ''' <summary>
    ''' Only RegisterCtrl sets this field, and it is never reset to Nothing. Once creation has
    ''' succeeded, later calls return True even if their own attempt fails.
    ''' </summary>
    Private Shared pEvalCntrl As Object = Nothing

    Private Shared pEvalCntrl_DllName As String = "tsc64.dll"

    Public Shared Function RegisterCtrl() As Boolean
        Dim pFullFilename As String
        Dim pInfo As ProcessStartInfo
        Try
            pFullFilename = My.Computer.FileSystem.CombinePath(My.Application.Info.DirectoryPath, pEvalCntrl_DllName)

            'Datei vorhanden ?
            If FileIO.FileSystem.FileExists(pFullFilename) Then
                Try
                    pInfo = New ProcessStartInfo()
                    ' The "runas" verb requests elevation, /s suppresses RegSvr32's dialogs, and
                    ' quoting keeps a path with spaces as one argument.
                    pInfo.Verb = "runas"
                    pInfo.FileName = "RegSvr32"
                    pInfo.Arguments = "/s """ & pFullFilename & """"
                    ' WaitForExit blocks the UI thread until registration ends, so CreateObject
                    ' below sees the new registration.
                    System.Diagnostics.Process.Start(pInfo).WaitForExit()
                Catch eex As Exception
                    MsgBox("Fehler bei Initialisierung vom MSScriptControl: " & eex.Message)
                End Try
            Else
                MsgBox("Fehler bei Initialisierung vom MSScriptControl, Datei '" & pEvalCntrl_DllName & "' nicht installiert")
            End If

            ' This runs whether or not RegSvr32 was started, after it has finished, so the result
            ' depends only on whether the control can be created now.
            pEvalCntrl = CreateObject("ScriptControl")
        Catch ex As Exception
            MsgBox("Fehler bei Initialisierung vom MSScriptControl: " & ex.Message)
        End Try
        ' Success means only that pEvalCntrl holds an object, not that RegSvr32 succeeded.
        If Not pEvalCntrl Is Nothing Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
