''' <summary>
''' Checks that closing with unsaved changes asks first, with Cancel keeping the window and No
''' closing it, and that the closing run writes the window bounds and the opened file to the ini for
''' the next start to restore.
''' </summary>
Public Class ExitTests
    <Fact>
    Sub ExitAsksForUnsavedChangesAndKeepsPlaceAndHistory()
        Dim log = TempFile("exit.log", "2026/11/02 09:00:00,起動,", "2026/11/02 18:30:00,終了,")
        Run(Sub(m)
                OpenAndFetch(m, log)
                m.SetBounds(40, 30, 900, 700)
                Answer(DialogResult.Cancel)
                m.MenuItem終了.PerformClick()
                Assert.False(m.IsDisposed)
                Answer(DialogResult.No)
                m.MenuItem終了.PerformClick()
                Assert.True(m.IsDisposed)
                Assert.Equal("変更内容を保存しますか？", Messages.Last())
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
        Assert.Equal({"40", "30", "900", "700", "0"}, {"X", "Y", "W", "H", "Max"}.Select(Function(k) Fun_IniGet("Form", k, "")))
        Assert.Equal(log, Fun_IniGet("FileHistory", "1", ""))
        ' RunAgain reuses the ini this run left, so the second start reads those values back.
        RunAgain(Sub(m)
                     Assert.Equal(New Rectangle(40, 30, 900, 700), m.Bounds)
                     Assert.Equal("&1: " & log, m.MenuItemFileHistory1.Text)
                 End Sub)
    End Sub
End Class
