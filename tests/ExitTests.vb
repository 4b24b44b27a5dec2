Imports System.Diagnostics

Public Class ExitTests
    Inherits FormTest

    <Theory, InlineData("ExitButton"), InlineData("ExitToolStripMenuItem")>
    Public Sub ExitEndsTheProgram(control As String)
        Dim program = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ModSwapPluginBuilder.Tests.exe") & """ " & control) With {.UseShellExecute = False})
        Dim ended = program.WaitForExit(30000)
        If Not ended Then program.Kill()
        Assert.True(ended)
        Assert.Equal(0, program.ExitCode)
    End Sub
End Class

''' <summary>
''' Entry of the test assembly run as a program by ExitTests: it starts the form and clicks the
''' control named on the command line, which must end the process.
''' </summary>
Module ExitProgram
    Sub Main(args As String())
        Dim started As New PluginBuilder
        AddHandler started.Shown, Sub()
                                      If args(0) = "ExitButton" Then started.ExitButton.PerformClick() Else started.ExitToolStripMenuItem.PerformClick()
                                  End Sub
        Application.Run(started)
        Environment.Exit(1)
    End Sub
End Module
