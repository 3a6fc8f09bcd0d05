''' <summary>
''' Runs every [Fact] of this assembly in this process, so that Application.StartupPath is the
''' folder of these tests, where the build copies the program's SystemFiles and Projects.
''' </summary>
Module TestMain

    <STAThread()> Function Main() As Integer
        Dim passed, failed As Integer
        For Each t As Type In GetType(TestMain).Assembly.GetTypes()
            For Each m As Reflection.MethodInfo In t.GetMethods()
                If m.GetCustomAttributes(GetType(FactAttribute), False).Length = 0 Then Continue For
                Try
                    Dim instance As Object = Activator.CreateInstance(t)
                    Try
                        m.Invoke(instance, Nothing)
                    Finally
                        If TypeOf instance Is IDisposable Then CType(instance, IDisposable).Dispose()
                    End Try
                    passed += 1
                    Console.WriteLine("PASS " & t.Name & "." & m.Name)
                Catch ex As Exception
                    failed += 1
                    Console.WriteLine("FAIL " & t.Name & "." & m.Name & ": " & If(ex.InnerException, ex).ToString())
                End Try
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function

End Module
