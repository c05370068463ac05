''' <summary>
''' Runs only when the runner gets a file argument: the form must show that file's name in its title
''' and load its rows and remark.
''' </summary>
Public Class StartTests
    <Fact, Trait("Argument", "")>
    Sub FileGivenAsArgumentIsOpened()
        Dim file = Environment.GetCommandLineArgs()(1)
        Run(Sub(m)
                Assert.Equal(file & " - PCLog", m.Text)
                Assert.Equal({"2026/11/02(月) 09:00|2026/11/02(月) 18:00|9:00"}, Rows(m.ListView2, 1, 2, 3))
                Assert.Equal("9:00～18:00", m.txtBiko1.Text)
            End Sub, "WarningMsgOff=1")
    End Sub
End Class
