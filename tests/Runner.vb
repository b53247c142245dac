Imports System.Reflection

''' <summary>
''' Runs each Public Sub of every module whose name ends in "Tests", on this one thread, and prints
''' "N passed, N failed". A test fails by throwing.
''' </summary>
Module Runner

    <STAThread()>
    Function Main(ByVal args() As String) As Integer
        Dim passed, failed As Integer
        For Each t As Type In GetType(Runner).Assembly.GetTypes().Where(Function(x) x.Name.EndsWith("Tests")).OrderBy(Function(x) x.Name)
            For Each m As MethodInfo In t.GetMethods(BindingFlags.Public Or BindingFlags.Static Or BindingFlags.DeclaredOnly)
                If args.Length > 0 AndAlso Not (t.Name & "." & m.Name).Contains(args(0)) Then Continue For
                Try
                    m.Invoke(Nothing, Nothing)
                    passed += 1
                    Console.WriteLine("PASS " & t.Name & "." & m.Name)
                Catch ex As TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & t.Name & "." & m.Name & ": " & ex.InnerException.ToString())
                End Try
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    f.Dispose()
                Next
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0 AndAlso passed > 0, 0, 1)
    End Function

    Public Sub Check(ByVal ok As Boolean, ByVal what As String)
        If Not ok Then Throw New Exception("Expected: " & what)
    End Sub

    ''' <summary>What tests/run starts the bench with.</summary>
    Public Const BenchUnits As Integer = 3, BenchGpibAddress As Integer = 17, BenchDC1000 As String = "/dev/ttyUSB9"

    ''' <summary>The Main form as the program makes it, shown, with its Load run.</summary>
    Public Function ShownMain() As Main
        Dim f As New Main()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Lets the program run until done() holds, failing after the given seconds.</summary>
    Public Sub WaitUntil(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Check(done(), "done within " & seconds & " s")
    End Sub

    ''' <summary>Brings the button's tab to the front, as the user would, and clicks it.</summary>
    Public Sub Press(ByVal btn As Button)
        Dim c As Control = btn
        Do While c IsNot Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = c
            c = c.Parent
        Loop
        btn.PerformClick()
        Application.DoEvents()
    End Sub

End Module
