Imports System.Reflection

''' <summary>
''' Runs every [Test] method of this assembly from the test output folder, where
''' Application.StartupPath finds the sample data. An argument runs only the tests whose names
''' hold it. The exit code is the number of failures.
''' </summary>
Module TestRunner
    <STAThread()> _
    Function Main(ByVal args() As String) As Integer
        Dim failed, passed As Integer
        ' "--child Method" runs a shared method of StudyBibleTests alone, for a test that needs a
        ' process of its own.
        If args.Length = 2 AndAlso args(0) = "--child" Then Return CInt(GetType(StudyBibleTests).GetMethod(args(1)).Invoke(Nothing, Nothing))
        For Each t As Type In GetType(TestRunner).Assembly.GetTypes()
            For Each m As MethodInfo In t.GetMethods()
                If m.GetCustomAttributes(GetType(TestAttribute), False).Length = 0 Then Continue For
                If args.Length > 0 AndAlso Not m.Name.Contains(args(0)) Then Continue For
                ' A test left waiting on a window ends the run as failed rather than hanging it.
                Dim name As String = t.Name & "." & m.Name
                Dim watchdog As New Threading.Timer(Sub()
                                                        Console.WriteLine("FAIL " & name & ": still running after 120 seconds")
                                                        Environment.Exit(failed + 1)
                                                    End Sub, Nothing, 120000, Threading.Timeout.Infinite)
                Try
                    ' A fresh NUnit context, so that a failure is not counted again in the next test.
                    Using New NUnit.Framework.Internal.TestExecutionContext.IsolatedContext()
                        m.Invoke(Activator.CreateInstance(t), Nothing)
                    End Using
                    passed += 1
                    Console.WriteLine("PASS " & name)
                Catch ex As TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & name & ": " & ex.InnerException.ToString())
                End Try
                watchdog.Dispose()
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return failed
    End Function
End Module
