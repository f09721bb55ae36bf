' Console test runner: runs every public parameterless Sub of the modules whose names end in
' Tests, each on a clean working folder, and closes with "N passed, N failed".
Module Runner
    <STAThread()>
    Function Main() As Integer
        Dim passed As Integer = 0
        Dim failed As Integer = 0
        For Each t As Type In GetType(Runner).Assembly.GetTypes()
            If Not t.Name.EndsWith("Tests") Then Continue For
            For Each m As Reflection.MethodInfo In t.GetMethods(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
                If m.GetParameters().Length > 0 OrElse m.ReturnType IsNot GetType(Void) Then Continue For
                Helpers.Clean()
                Try
                    m.Invoke(Nothing, Nothing)
                    passed += 1
                    Console.WriteLine("PASS " & t.Name & "." & m.Name)
                Catch ex As Reflection.TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & t.Name & "." & m.Name & ": " & ex.InnerException.ToString())
                End Try
                For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                    f.Dispose()
                Next
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function
End Module
