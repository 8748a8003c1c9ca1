' Stand-in for Microsoft.JScript.dll (JScript .NET), which Mono lacks: only the members that the
' BELRALIN kernel calls, handing the script to the Jint interpreter.

Namespace Microsoft.JScript.Vsa
    Public Class VsaEngine
        ' One interpreter per engine, so the script's variables last from one evaluation to the next.
        Friend ReadOnly Interpreter As New Jint.Engine()

        Public Shared Function CreateEngine() As VsaEngine
            Return New VsaEngine()
        End Function
    End Class
End Namespace

Namespace Microsoft.JScript
    Public Class Eval
        Public Shared Function JScriptEvaluate(Source As Object, Options As Object, Engine As Vsa.VsaEngine) As Object
            Return Engine.Interpreter.Evaluate(CStr(Source)).ToObject()
        End Function
    End Class
End Namespace
