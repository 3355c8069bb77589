''' <summary>
''' Runs the built program through sh with SLP_PRINTER=P and stderr merged, then compares its whole
''' output. A full run lists each drawing call, an unknown printer stops after the error, and a
''' missing picture only swaps the picture line for error lines.
''' </summary>
Public Class ProgramTests

    Function Run(arguments As String) As String
        Return Process.Start(New ProcessStartInfo("sh", $"-c 'SLP_PRINTER=P mono VB32bitSample.exe {arguments} 2>&1'") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
    End Function

    <Fact>
    Sub PrintsTheLabel()
        Assert.Equal("Stand-in 1
P
Label 3500 1100
Rectangle 0 0 3500 1100 9
Picture 0 0 999 999 Tests.dll
Text 2140 0 12 0 One
Text 1900 200 12 0 Three
Line 999 200 2500 200 9
Barcode 2500 0 3500 999 1 3 0 0 1 10 0 Arial 90 One
End
Copied
", Run("P Tests.dll One Three"))
    End Sub

    <Fact>
    Sub ReportsErrors()
        Assert.Equal("Stand-in 1
P
Error 1
Error 1
", Run("None"))
        Assert.Equal(Run("P Tests.dll One").Replace("Picture 0 0 999 999 Tests.dll", "Error 2
Error 2"), Run("P None One"))
    End Sub

End Class
