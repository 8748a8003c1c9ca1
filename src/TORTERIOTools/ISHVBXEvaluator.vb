Namespace TORTERIO.TORTERIOTools
Public Class ISHVBXEvaluator
    ''' <summary>
    ''' Created on the first call and shared by every later call, so the helper functions are added
    ''' only once.
    ''' </summary>
    Private Shared pScriptControl As Object = Nothing

    ' VBScript functions that the formulas use and VBScript lacks.
    Private Const pVBXCode As String =
        "Function VBX_iif(Condition, TrueValue, FalseValue)" & vbCrLf &
        "    If Condition Then" & vbCrLf &
        "        VBX_iif = TrueValue" & vbCrLf &
        "    Else" & vbCrLf &
        "        VBX_iif = FalseValue" & vbCrLf &
        "    End If" & vbCrLf &
        "End Function" & vbCrLf &
        "Function VBX_StartsWithNumber(Value)" & vbCrLf &
        "    VBX_StartsWithNumber = IsNumeric(Left(Value, 1))" & vbCrLf &
        "End Function"

    Public Shared Function VBXEvaluate(Formula As String) As Object
        Try
            ' The new control is stored in the shared field only after Language and AddCode
            ' succeed, so a failed setup leaves the field Nothing and the next call tries again.
            If (pScriptControl Is Nothing) Then
                Dim dTmp As Object = CreateObject("ScriptControl")
                dTmp.Language = "VBScript"
                dTmp.AddCode(pVBXCode)
                pScriptControl = dTmp
            End If
            Return pScriptControl.Eval(Formula)
        Catch ex As Exception
            ' Errors are returned rather than thrown, so callers get the Exception object as the
            ' result and must check its type.
            Return ex
        End Try
    End Function
End Class
End Namespace
