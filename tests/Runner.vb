Imports System.Reflection

''' <summary>
''' Runs every Fact of this assembly, one after another on the main thread as Windows Forms wants,
''' and ends with "N passed, N failed". The programs read their switches from the command line,
''' so a test that needs switches runs this exe again with them and TEST_METHOD naming the method.
''' </summary>
Module Runner

    Function Main() As Integer
        Dim Only As String = Environment.GetEnvironmentVariable("TEST_METHOD")
        Dim Passed As Integer = 0
        Dim Failed As Integer = 0
        For Each TestType As Type In Assembly.GetExecutingAssembly().GetTypes()
            For Each Method As MethodInfo In TestType.GetMethods()
                Dim Name As String = TestType.Name & "." & Method.Name
                If If(Only = "", Method.GetCustomAttribute(Of Xunit.FactAttribute)() Is Nothing, Name <> Only) Then Continue For
                Dim Instance As Object = Activator.CreateInstance(TestType)
                Try
                    Method.Invoke(Instance, Nothing)
                    Passed += 1
                    Console.WriteLine("passed  " & Name)
                Catch ex As TargetInvocationException
                    Failed += 1
                    Console.WriteLine("FAILED  " & Name & vbLf & ex.InnerException.ToString())
                Finally
                    If TypeOf Instance Is IDisposable Then CType(Instance, IDisposable).Dispose()
                End Try
            Next
        Next
        Console.WriteLine(Passed & " passed, " & Failed & " failed")
        Return If(Failed = 0 And Passed > 0, 0, 1)
    End Function

    ''' <summary>
    ''' Runs MethodName ("Class.Method") in this exe started again with the switches, as the
    ''' Windows host starts a program, and returns its exit code: 0 when it passed. With a BareName,
    ''' a copy of this exe by that name, in a folder of that name, is started there by the bare name;
    ''' Mono hands it its full path, which holds no "\" and no ".".
    ''' </summary>
    Function RunWithSwitches(MethodName As String, Switches As String, Optional BareName As String = "") As Integer
        Dim Location As String = Assembly.GetExecutingAssembly().Location
        Dim Info As New ProcessStartInfo("mono", """" & IO.Path.GetDirectoryName(Location) & "\/" & IO.Path.GetFileName(Location) & """ " & Switches)
        If BareName <> "" Then
            Info.WorkingDirectory = IO.Directory.CreateDirectory(IO.Path.GetTempPath() & BareName).FullName
            IO.File.Copy(Location, Info.WorkingDirectory & "/" & BareName, True)
            Info.Arguments = BareName & " " & Switches
            Info.EnvironmentVariables("MONO_PATH") = IO.Path.GetDirectoryName(Location)
        End If
        Info.UseShellExecute = False
        Info.EnvironmentVariables("TEST_METHOD") = MethodName
        Using Child As Process = Process.Start(Info)
            Child.WaitForExit()
            Return Child.ExitCode
        End Using
    End Function

    ''' <summary>
    ''' Lets the form's messages and timers run until Done is true or Seconds have passed.
    ''' </summary>
    Function PumpUntil(Done As Func(Of Boolean), Seconds As Double) As Boolean
        Dim Limit As Date = Now.AddSeconds(Seconds)
        Do
            If Done() Then Return True
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until Now > Limit
        Return False
    End Function
End Module
