Imports Microsoft.JScript
Imports Microsoft.JScript.Vsa

Namespace BELRALINKernel
Module M_FormulaEval
    ''' <summary>
    ''' Created on first use and then shared by every later evaluation until Finalize_FEEngine
    ''' clears it.
    ''' </summary>
    Private pFEEngine As VsaEngine
    Private Const pRetryMax As Integer = 4
    ''' <summary>
    ''' Counts failed engine creations; once it reaches pRetryMax, no further creation is attempted.
    ''' </summary>
    Private pRetryCounter As Integer = 0

    ''' <summary>
    ''' Returns "" when no engine is available or the formula is blank; otherwise strips surrounding
    ''' spaces and one leading "=", so " =1+2 " is evaluated as "1+2" and returns "3".
    ''' </summary>
    Public Function BELRALINFormulaEval(FormulaStr As String) As String
        Dim dResult As String
        Dim dFormula As String
        dResult = ""
        If (Initialize_FEEngine()) Then
            Try
                dFormula = FormulaStr.Trim()
                If (dFormula.StartsWith("=")) Then
                    dFormula = dFormula.Substring(1)
                End If
                If (dFormula.Length > 0) Then
                    dResult = Eval.JScriptEvaluate(dFormula, Nothing, pFEEngine).ToString()
                End If
            Catch ex As Exception
                ' errors are reported to user; the returned string holds the error text.
                dResult = "Error evaluating formula: '" & FormulaStr & "'"
                MsgBox("Error evaluating formula: '" & FormulaStr & "'" & vbCrLf & ex.Message)
            End Try
        Else

        End If
        Return dResult
    End Function

    Private Function Initialize_FEEngine() As Boolean
        ' An engine that already exists counts as success with no further checks.
        Initialize_FEEngine = True
        If (pFEEngine Is Nothing) Then
            Try
                If (pRetryCounter < pRetryMax) Then
                    pFEEngine = VsaEngine.CreateEngine()
                Else
                    Initialize_FEEngine = False
                    MsgBox("Error initializing FormulaEngine")
                End If

            Catch ex As Exception
                MsgBox("Error initializing FormulaEngine")
                ' Only an exception raises the counter; it is never reset, so four failures
                ' disable evaluation for the process.
                pRetryCounter += 1
                Initialize_FEEngine = False
            End Try
        End If
    End Function

    Public Sub Finalize_FEEngine()
        On Error Resume Next
        If (pFEEngine IsNot Nothing) Then
            ' The next evaluation creates a fresh engine, still subject to the retry counter.
            pFEEngine = Nothing
        End If
        On Error GoTo 0
    End Sub
End Module

End Namespace
