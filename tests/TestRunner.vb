Imports System.Reflection

''' <summary>
''' Runs every [Test] method of this assembly from the test output folder, where
''' Application.StartupPath finds the sample data. The exit code is the number of failures.
''' </summary>
Module TestRunner
    <STAThread()> _
    Function Main(ByVal args() As String) As Integer
        Dim failed, passed As Integer
        For Each t As Type In GetType(TestRunner).Assembly.GetTypes()
            For Each m As MethodInfo In t.GetMethods()
                If m.GetCustomAttributes(GetType(TestAttribute), False).Length = 0 Then Continue For
                If args.Length > 0 AndAlso Not m.Name.Contains(args(0)) Then Continue For
                Try
                    m.Invoke(Activator.CreateInstance(t), Nothing)
                    passed += 1
                    Console.WriteLine("PASS " & t.Name & "." & m.Name)
                Catch ex As TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & t.Name & "." & m.Name & ": " & ex.InnerException.ToString())
                End Try
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return failed
    End Function
End Module
