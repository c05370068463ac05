''' <summary>
''' Checks how fetched event log entries fill the two lists: ListView1 keeps one row per kept entry,
''' and ListView2 pairs starts with ends into sessions. Fetching runs at start unless AutoLogGet=0,
''' or from the toolbar and the menu; one test points MONO_EVENTLOG_TYPE at a folder of entries it
''' writes itself, and the last test adds to an opened file. Sessions holds the ListView2 rows that
''' the fetched log gives, and FileTests shares it.
''' </summary>
Public Class FetchTests
    ''' <summary>The sessions of the stand-in log in stubs/eventlog: start, end, time.</summary>
    Friend Shared ReadOnly Sessions As String() = {
        "2026/10/30(金) 08:55|2026/10/30(金) 17:40|8:45",
        "2026/10/31(土) 22:30|2026/11/01(日) 01:15|2:45",
        "2026/11/02(月) 09:00|2026/11/02(月) 18:30|9:30",
        "2026/11/04(水) 09:10|2026/11/05(木) 23:10|38:00",
        "2026/11/06(金) 10:20|2026/11/06(金) 19:00|8:40",
        "2026/11/10(火) 20:00|2026/11/13(金) 07:30|59:30",
        "2026/11/20(金) 09:00|2026/11/20(金) 17:00|8:00",
        "2026/12/01(火) 09:00|2026/12/01(火) 18:00|9:00",
        "2026/12/14(月) 08:30||"}

    <Fact>
    Sub FetchedAtStartWhenSet()
        ' WarningMsgOff is not set here, so a frmWarningMsg dialog follows the trial message, and
        ' its OK lets the start go on to fetch.
        Answer(Sub(f) CType(f, frmWarningMsg).btnOK.PerformClick())
        Run(Sub(m)
                Assert.Equal(Sessions, Rows(m.ListView2, 1, 2, 3))
                ' Months run newest first, and the newest one is chosen.
                Assert.Equal({"2026年12月", "2026年11月", "2026年10月"}, m.cmbMonth.Items.Cast(Of String)())
                Assert.Equal("2026年12月", m.cmbMonth.Text)
                ' Graph rows are indexed from day 1 as 0, so txtDay13 is the 14th; the open
                ' session there shows a start with no end and no time.
                Assert.Equal({"12/1 (火)", "9:00～18:00", "9:00"}, {m.txtDay0.Text, m.txtBiko0.Text, m.txtTime0.Text})
                Assert.Equal({"12/14 (月)", "8:30～", ""}, {m.txtDay13.Text, m.txtBiko13.Text, m.txtTime13.Text})
                ' The only closed December session lasts 9:00, so the month total is 9:00.
                Assert.Equal("合計:  9:00", m.ToolStripStatusLabel3.Text)
                ' 17 kept entries, one marked 異常, and the second count is the number of sessions,
                ' 9.
                Assert.Equal("イベントログ: 17 (異常: 1)    使用時間: 9", m.ToolStripStatusLabel1.Text)
            End Sub)
    End Sub

    <Fact>
    Sub FetchedFromToolbarAndMenu()
        ' Without AutoLogGet the list starts empty; the toolbar fills it, and after 新規作成 clears
        ' it, the menu item fills it again with the same rows.
        Run(Sub(m)
                Assert.Equal(0, m.ListView2.Items.Count)
                m.ToolStripButtonイベントログ取得.PerformClick()
                Assert.Equal(Sessions, Rows(m.ListView2, 1, 2, 3))
                m.MenuItem新規作成.PerformClick()
                m.MenuItemイベントログ取得.PerformClick()
                Assert.Equal(Sessions, Rows(m.ListView2, 1, 2, 3))
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub FetchKeepsEachChangeOfStateAndTheUnexpectedShutdown()
        ' 6009 and 6007 are passed over, so is a 6005 logged as a warning, and a start after a start
        ' adds no row; 6008 stays, its time freed of the marks around it.
        Run(Sub(m)
                Dim rows = App.Rows(m.ListView1, 1, 2, 3)
                ' The same 17 entries that the status line counts after the start fetch.
                Assert.Equal(17, rows.Length)
                Assert.Equal({"2026/10/30(金) 08:55:12|起動|", "2026/10/30(金) 17:40:05|終了|"}, rows.Take(2))
                Assert.Equal({"2026/11/02(月) 09:00:00|起動|", "2026/11/02(月) 18:30:00|終了|", "2026/11/04(水) 09:10:00|起動|",
                              "2026/11/06(金) 10:20:03|異常|以前のシステム シャットダウン (2026/11/05 23:10:00) は予期されていませんでした。"}, rows.Skip(4).Take(4))
                ' Row 7, the unexpected shutdown, has its first column shaded in the colour that
                ' PairingRules also checks on ListView2.
                Assert.Equal(Color.FromArgb(255, 255, 128), m.ListView1.Items(7).SubItems(1).BackColor)
            End Sub, "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub FetchKeepsAnUnexpectedShutdownWhoseMessageHasNoParentheses()
        ' A log as Mono reads it (MONO_EVENTLOG_TYPE): one file an entry, ended by a NUL.
        Dim dir = IO.Directory.CreateDirectory(IO.Path.Combine(Work, "english-log", "System")).FullName
        ' The English message holds no parentheses, so no shutdown time can be taken from it.
        Dim shutdown = "The previous system shutdown at 9:15:00 PM on 11/2/2026 was unexpected."
        Dim entries = {"6005|4|20261102090000000|started", "6008|1|20261103080000000|" & shutdown, "6005|4|20261103080005000|started", "6006|4|20261103170000000|stopped"}
        For i = 0 To entries.Length - 1
            Dim f = entries(i).Split("|"c)
            ' TimeGenerated has 17 digits, year down to milliseconds, so a value ending 080005000
            ' shows as 08:00:05.
            IO.File.WriteAllText(IO.Path.Combine(dir, (i + 1) & ".log"), String.Join(vbLf, "InstanceID: " & f(0), "EntryType: " & f(1), "Source: EventLog", "Category: 0", "TimeGenerated: " & f(2), "ReplacementStrings: 1", f(3)) & vbNullChar)
        Next
        Dim stubLog = Environment.GetEnvironmentVariable("MONO_EVENTLOG_TYPE")
        ' The value is local: followed by the parent folder, under which the System folder holds
        ' the entry files.
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & IO.Path.GetDirectoryName(dir))
        Try
            Run(Sub(m)
                    Assert.Equal({"2026/11/02(月) 09:00:00|起動|", "2026/11/03(火) 08:00:00|異常|" & shutdown, "2026/11/03(火) 08:00:05|起動|", "2026/11/03(火) 17:00:00|終了|"}, Rows(m.ListView1, 1, 2, 3))
                    ' With no time in the message, the session before the 6008 entry keeps a blank
                    ' end and no time, and the next start begins a new session, 08:00 to 17:00,
                    ' which gives 9:00.
                    Assert.Equal({"2026/11/02(月) 09:00| |", "2026/11/03(火) 08:00|2026/11/03(火) 17:00|9:00"}, Rows(m.ListView2, 1, 2, 3))
                End Sub, "WarningMsgOff=1")
        Finally
            ' Restored in Finally, so later tests read the default log again even when this one
            ' fails.
            Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", stubLog)
        End Try
    End Sub

    <Fact>
    Sub FetchAfterAFileAddsOnlyNewerEntries()
        ' The file ends on an open start.
        Dim log = TempFile("until-november.log", "2026/11/02 09:00:00,起動,", "2026/11/02 18:30:00,終了,", "2026/11/04 09:10:00,起動,")
        Run(Sub(m)
                OpenAndFetch(m, log)
                Assert.Equal("現在のデータに追加でイベントログを取得します", Messages.Last())
                ' The open start is dropped and fetched again, so nothing before it is doubled.
                Assert.Equal(Sessions.Skip(2), Rows(m.ListView2, 1, 2, 3))
                ' The asterisk in the title marks unsaved changes, so the prompt at close needs
                ' the answer below.
                Assert.Equal(log & " * - PCLog", m.Text)
                ' Queued for the save prompt that closing the window after the body shows.
                Answer(DialogResult.No)
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
    End Sub
End Class
