''' <summary>
''' Checks the main window as it opens, the help-language radio buttons that each leave one matching
''' .hlp and .cnt file in the program folder, and the button that starts the calculator, which is
''' found by its command line under /proc.
''' </summary>
Public Class StartTests
    Inherits LibraryTest

    <Fact>
    Public Sub MainWindowOpensInGreekWithSixTabsAndTheXmlTabDisabled()
        Form.Show()
        Form.Flag = 0
        Assert.Equal(6, Form.TabControl1.TabPages.Count)
        Assert.Equal("Κατασκευές", Form.TabControl1.TabPages(0).Text)
        Assert.False(Form.TabControl1.TabPages(4).Enabled)
        Assert.Equal("Έξοδος", Form.Button30.Text)
    End Sub

    <Fact>
    Public Sub ChoosingEnglishThenGreekHelpLeavesTheGreekHelpFiles()
        Form.RadioButton2.Checked = True
        ' Single fails unless exactly one .hlp file is present after the switch.
        Assert.Contains("English", File.ReadAllText(Directory.GetFiles(Folder, "*.hlp").Single()))
        Form.RadioButton1.Checked = True
        Assert.Contains("Greek", File.ReadAllText(Directory.GetFiles(Folder, "*.hlp").Single()))
        Assert.Contains("Greek", File.ReadAllText(Directory.GetFiles(Folder, "*.cnt").Single()))
    End Sub

    <Fact>
    Public Sub CalculatorButtonStartsTheCalculator()
        Raise(Form.Button24, "Click")
        Dim calculator As String = Nothing
        ' The process starts on its own, so /proc is polled up to 50 times, 100 ms apart, for
        ' about five seconds.
        For attempt = 1 To 50
            calculator = Directory.GetDirectories("/proc").FirstOrDefault(Function(process) IsCalculator(process))
            If calculator IsNot Nothing Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(calculator)
        ' The directory name is the process ID, and killing it keeps the calculator from outliving
        ' the test.
        Process.GetProcessById(CInt(Path.GetFileName(calculator))).Kill()
    End Sub

    Private Shared Function IsCalculator(ByVal process As String) As Boolean
        Try
            Return File.ReadAllText(process & "/cmdline").Contains("UValueCalculator.exe")
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
