Imports System.IO

''' <summary>
''' Checks the recent-files menu: newest first with no duplicates, opening from it, a missing file,
''' clearing, and a limit of ten items loaded from the ini's FileHistory section.
''' </summary>
Public Class HistoryTests
    <Fact>
    Sub RecentFilesOrderOpenMissingAndClear()
        Dim a = TempFile("a.log", "2026/11/02 09:00:00,起動,")
        Dim b = TempFile("b.log", "2026/11/03 09:00:00,起動,")
        Dim c = TempFile("c.log", "2026/11/04 09:00:00,起動,")
        Run(Sub(m)
                ' Opening a again moves it to the top instead of adding it twice, so three files
                ' fill three items and the fourth stays hidden.
                For Each file In {a, b, c, a}
                    OpenFile(m, file)
                Next
                Assert.Equal({"&1: " & a, "&2: " & c, "&3: " & b}, {m.MenuItemFileHistory1.Text, m.MenuItemFileHistory2.Text, m.MenuItemFileHistory3.Text})
                Assert.False(m.MenuItemFileHistory4.Available)
                m.MenuItemFileHistory3.PerformClick()
                Assert.Equal(b & " - PCLog", m.Text)
                File.Delete(c)
                ' With c deleted, its item shows a message that needs this OK.
                Answer(DialogResult.OK)
                m.MenuItemFileHistory3.PerformClick()
                Assert.Equal("ファイルが見つかりません" & vbNewLine & vbNewLine & c, Messages.Last())
                ' Yes confirms the clearing; an empty history leaves one disabled placeholder
                ' item.
                Answer(DialogResult.Yes)
                m.MenuItemFileHistoryクリア.PerformClick()
                Assert.Equal("(なし)", m.MenuItemFileHistory1.Text)
                Assert.False(m.MenuItemFileHistory1.Enabled)
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub ANewFileDropsTheOldestOfTen()
        Dim log = TempFile("eleventh.log", "2026/11/02 09:00:00,起動,")
        Run(Sub(m)
                ' The ten entries written to the ini load in their numbered order.
                Assert.Equal("&10: /old/10.log", m.MenuItemFileHistory10.Text)
                OpenFile(m, log)
                ' The new file takes place 1 and the others move down one place, so /old/10.log
                ' falls off.
                Assert.Equal({"&1: " & log, "&2: /old/1.log", "&10: /old/9.log"}, {m.MenuItemFileHistory1.Text, m.MenuItemFileHistory2.Text, m.MenuItemFileHistory10.Text})
            End Sub, {"AutoLogGet=0", "WarningMsgOff=1", "[FileHistory]"}.Concat(Enumerable.Range(1, 10).Select(Function(i) i & "=/old/" & i & ".log")).ToArray())
    End Sub
End Class
