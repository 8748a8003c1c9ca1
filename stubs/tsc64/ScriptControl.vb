' Stand-in for the Script Control, the Windows COM server in tsc64.dll (ProgId "ScriptControl"):
' only the members that the VBX evaluator calls. The added code and the expression are compiled in
' memory as Visual Basic by Roslyn, Option Strict off with Microsoft.VisualBasic imported, so Trim,
' Left, Mid and IsNumeric resolve as in VBScript.

<System.Runtime.InteropServices.ProgId("ScriptControl")>
Public Class ScriptControl
    Private ReadOnly pCode As New System.Text.StringBuilder()

    Public Property Language As String

    Public Sub AddCode(Code As String)
        pCode.AppendLine(Code)
    End Sub

    Public Function Eval(Expression As String) As Object
        Dim dSource As String = "Public Module ScriptModule" & vbLf & pCode.ToString() & vbLf &
            "Public Function Eval__() As Object" & vbLf & "Return " & Expression & vbLf &
            "End Function" & vbLf & "End Module"
        Dim dOptions = New VisualBasicCompilationOptions(OutputKind.DynamicallyLinkedLibrary,
            globalImports:={GlobalImport.Parse("Microsoft.VisualBasic")}, optionStrict:=OptionStrict.Off)
        Dim dReferences = {GetType(Object), GetType(Microsoft.VisualBasic.Strings), GetType(System.Linq.Enumerable)}.
            Select(Function(t) MetadataReference.CreateFromFile(t.Assembly.Location))
        Dim dCompilation = VisualBasicCompilation.Create("Script" & Guid.NewGuid().ToString("N"),
            {VisualBasicSyntaxTree.ParseText(dSource)}, dReferences, dOptions)
        Using dStream As New MemoryStream()
            Dim dResult = dCompilation.Emit(dStream)
            If Not dResult.Success Then
                Throw New InvalidOperationException(String.Join(vbLf,
                    dResult.Diagnostics.Where(Function(d) d.Severity = DiagnosticSeverity.Error).Select(Function(d) d.GetMessage())))
            End If
            Dim dAssembly = Assembly.Load(dStream.ToArray())
            Try
                Return dAssembly.GetType("ScriptModule").GetMethod("Eval__").Invoke(Nothing, Nothing)
            Catch ex As TargetInvocationException
                Throw ex.InnerException
            End Try
        End Using
    End Function
End Class
