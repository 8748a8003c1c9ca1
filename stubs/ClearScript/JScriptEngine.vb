' Stand-in for ClearScript's Microsoft.ClearScript.Windows.JScriptEngine, which drives Windows' JScript
' COM engine: only the members that F_Main calls, handing the script to the Jint interpreter.

Namespace Microsoft.ClearScript.Windows
    Public Class JScriptEngine
        Implements IDisposable

        Private ReadOnly pInterpreter As New Jint.Engine()

        Public Function Evaluate(Code As String) As Object
            Return pInterpreter.Evaluate(Code).ToObject()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            pInterpreter.Dispose()
        End Sub
    End Class
End Namespace
