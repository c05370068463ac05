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
        Answer(Sub(f) CType(f, frmWarningMsg).btnOK.PerformClick())
        Run(Sub(m)
                Assert.Equal(Sessions, Rows(m.ListView2, 1, 2, 3))
                Assert.Equal({"2026年12月", "2026年11月", "2026年10月"}, m.cmbMonth.Items.Cast(Of String)())
                Assert.Equal("2026年12月", m.cmbMonth.Text)
                Assert.Equal({"12/1 (火)", "9:00～18:00", "9:00"}, {m.txtDay0.Text, m.txtBiko0.Text, m.txtTime0.Text})
                Assert.Equal({"12/14 (月)", "8:30～", ""}, {m.txtDay13.Text, m.txtBiko13.Text, m.txtTime13.Text})
                Assert.Equal("合計:  9:00", m.ToolStripStatusLabel3.Text)
                Assert.Equal("イベントログ: 17 (異常: 1)    使用時間: 9", m.ToolStripStatusLabel1.Text)
            End Sub)
    End Sub

    <Fact>
    Sub FetchedFromToolbarAndMenu()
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
                Assert.Equal(17, rows.Length)
                Assert.Equal({"2026/10/30(金) 08:55:12|起動|", "2026/10/30(金) 17:40:05|終了|"}, rows.Take(2))
                Assert.Equal({"2026/11/02(月) 09:00:00|起動|", "2026/11/02(月) 18:30:00|終了|", "2026/11/04(水) 09:10:00|起動|",
                              "2026/11/06(金) 10:20:03|異常|以前のシステム シャットダウン (2026/11/05 23:10:00) は予期されていませんでした。"}, rows.Skip(4).Take(4))
                Assert.Equal(Color.FromArgb(255, 255, 128), m.ListView1.Items(7).SubItems(1).BackColor)
            End Sub, "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub FetchAfterAFileAddsOnlyNewerEntries()
        Dim log = TempFile("until-november.log", "2026/11/02 09:00:00,起動,", "2026/11/02 18:30:00,終了,", "2026/11/04 09:10:00,起動,")
        Run(Sub(m)
                OpenAndFetch(m, log)
                Assert.Equal("現在のデータに追加でイベントログを取得します", Messages.Last())
                ' The open start is dropped and fetched again, so nothing before it is doubled.
                Assert.Equal(Sessions.Skip(2), Rows(m.ListView2, 1, 2, 3))
                Assert.Equal(log & " * - PCLog", m.Text)
                Answer(DialogResult.No)
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
    End Sub
End Class
