' Runs this assembly's tests on the main thread, the one that opens the programs' windows, prints each
' test's outcome and ends with 1 when any test does not pass. The programs read AWCategories.xml from
' the folder above their build folder: here tests/, which links to ReportSmartClient1's files.
' Given a test method's name, it runs only that method's tests.
Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

Module Program

    <STAThread>
    Function Main(ByVal args As String()) As Integer
        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        runner.Load(GetType(Program).Assembly, New Dictionary(Of String, Object) From {{NUnit.FrameworkPackageSettings.NumberOfTestWorkers, 0}})
        Dim filter As TestFilter = If(args.Length = 0, TestFilter.Empty, TestFilter.FromXml("<filter><method>" & args(0) & "</method></filter>"))
        Dim result As ITestResult = runner.Run(New Listener With {.Output = Console.Out}, filter)
        Console.WriteLine("{0} passed, {1} failed", result.PassCount, result.FailCount)
        Return If(result.ResultState.Status = TestStatus.Passed, 0, 1)
    End Function

    Private Class Listener
        Implements ITestListener

        ' The console as it was before NUnit took it over to capture the tests' own output.
        Public Output As IO.TextWriter

        Public Sub TestFinished(ByVal result As ITestResult) Implements ITestListener.TestFinished
            If Not result.Test.IsSuite OrElse result.ResultState.Status = TestStatus.Failed AndAlso result.Message IsNot Nothing Then
                Output.WriteLine("{0}: {1} {2}", result.ResultState, result.FullName, result.Message)
            End If
        End Sub

        Public Sub TestStarted(ByVal test As ITest) Implements ITestListener.TestStarted
        End Sub

        Public Sub TestOutput(ByVal output As TestOutput) Implements ITestListener.TestOutput
        End Sub

        Public Sub SendMessage(ByVal message As TestMessage) Implements ITestListener.SendMessage
        End Sub

    End Class

End Module
