Imports System.IO

''' <summary>
''' Drives opening, saving, new and drag-and-drop through menus, toolbar and dialogs, and checks the
''' sessions, month list and status built from a log file. A log file has one comma-separated line
''' per entry, giving time, kind and message, and is written in the system default encoding. The
''' title shows the open file, with an asterisk while changes are unsaved, and the file history menu
''' gets each file that opens.
''' </summary>
Public Class FileTests
    <Fact>
    Sub OpenFromMenu()
        Dim log = TempFile("open.log", "2026/11/02 09:00:00,起動,", "2026/11/02 18:00:00,終了,")
        Run(Sub(m)
                OpenFile(m, log)
                Assert.Equal(log & " - PCLog", m.Text)
                ' ListView1 shows each time from the file with its weekday added.
                Assert.Equal({"2026/11/02(月) 09:00:00|起動", "2026/11/02(月) 18:00:00|終了"}, Rows(m.ListView1, 1, 2))
                ' A 09:00 start and an 18:00 end pair into one session of 9:00.
                Assert.Equal({"2026/11/02(月) 09:00|2026/11/02(月) 18:00|9:00"}, Rows(m.ListView2, 1, 2, 3))
                Assert.Equal({"2026年11月"}, m.cmbMonth.Items.Cast(Of String)())
                Assert.Equal("&1: " & log, m.MenuItemFileHistory1.Text)
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub OpenRefusesAnotherExtensionAndAnotherFormat()
        Dim text = TempFile("notes.txt", "2026/11/02 09:00:00,起動,")
        ' This line has no trailing comma, so it has two fields where a log line has three.
        Dim twoFields = TempFile("two-fields.log", "2026/11/02 09:00:00,起動")
        Run(Sub(m)
                ' Each refused file takes two answers: the name for the file dialog, then OK for
                ' the message.
                AnswerFile(text)
                Answer(DialogResult.OK)
                m.MenuItem開く.PerformClick()
                AnswerFile(twoFields)
                Answer(DialogResult.OK)
                m.MenuItem開く.PerformClick()
                ' Skip(1) passes over the trial message; each file dialog is recorded by its
                ' title, just before the message that refuses its file.
                Assert.Equal({"開く", "ファイルの種類が違います", "開く", "形式が違います"}, Messages.Skip(1))
                ' A refused file leaves the title and lists as they were.
                Assert.Equal("PCLog", m.Text)
                Assert.Equal(0, m.ListView1.Items.Count)
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub OpenByDragAndDrop()
        Dim log = TempFile("dropped.log", "2026/11/02 09:00:00,起動,", "2026/11/02 18:00:00,終了,")
        Run(Sub(m)
                Dim dragged = Function(data As DataObject, raise As String)
                                  Dim e As New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
                                  ' Reflection calls the protected Control.OnDragEnter or
                                  ' OnDragDrop on ListView2, as a real drag raises them, and the
                                  ' Effect that the handler sets is read back.
                                  GetType(Control).GetMethod(raise, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m.ListView2, {e})
                                  Return e.Effect
                              End Function
                Dim drop = Function(file As String, raise As String) dragged(New DataObject(DataFormats.FileDrop, {file}), raise)
                ' A name ending in .txt and plain text are both refused; only the log file gets
                ' Copy.
                Assert.Equal(DragDropEffects.None, drop("notes.txt", "OnDragEnter"))
                Assert.Equal(DragDropEffects.None, dragged(New DataObject(DataFormats.Text, "notes"), "OnDragEnter"))
                Assert.Equal(DragDropEffects.Copy, drop(log, "OnDragEnter"))
                drop(log, "OnDragDrop")
                Assert.Equal(log & " - PCLog", m.Text)
                Assert.Equal({"2026/11/02(月) 09:00|2026/11/02(月) 18:00|9:00"}, Rows(m.ListView2, 1, 2, 3))
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub SaveAsThenSaveWriteTheLogThatOpensTheSame()
        Dim log = Path.Combine(Work, "saved.log")
        File.Delete(log)
        Run(Sub(m)
                ' Kept so the rows can be compared once the saved file is opened again.
                Dim fetched = Rows(m.ListView1, 1, 2, 3)
                AnswerFile(log)
                ' With no file open yet, 保存 asks for a name through the file dialog.
                m.MenuItem保存.PerformClick()
                Assert.Equal(log & " - PCLog", m.Text)
                Dim lines = File.ReadAllLines(log, Text.Encoding.Default)
                Assert.Equal(17, lines.Length)
                Assert.Equal("2026/11/06 10:20:03,異常,以前のシステム シャットダウン (2026/11/05 23:10:00) は予期されていませんでした。", lines(7))
                File.Delete(log)
                ' Because the file was deleted first, the rows that follow prove that the toolbar
                ' save wrote it again, to the same name and without a dialog.
                m.ToolStripButton保存.PerformClick()
                Assert.Equal(lines, File.ReadAllLines(log, Text.Encoding.Default))
                m.MenuItem新規作成.PerformClick()
                OpenFile(m, log)
                Assert.Equal(fetched, Rows(m.ListView1, 1, 2, 3))
                ' The reopened file gives the same entries and the same nine sessions as the
                ' fetch.
                Assert.Equal(FetchTests.Sessions, Rows(m.ListView2, 1, 2, 3))
            End Sub, "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub NewClearsEverything()
        Run(Sub(m)
                m.ToolStripButton新規作成.PerformClick()
                Assert.Equal("PCLog", m.Text)
                Assert.Equal({0, 0, 0}, {m.ListView1.Items.Count, m.ListView2.Items.Count, m.cmbMonth.Items.Count})
                ' 新規作成 also removes the graph image.
                Assert.Null(m.pBox1.Image)
                Assert.Equal({"", "", "", "", ""}, {m.txtDay0.Text, m.txtBiko0.Text, m.txtTime0.Text, m.ToolStripStatusLabel1.Text, m.ToolStripStatusLabel3.Text})
                ' With nothing to save, 保存 shows only a message, answered OK.
                Answer(DialogResult.OK)
                m.MenuItem保存.PerformClick()
                Assert.Equal("保存するデータがありません", Messages.Last())
            End Sub, "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub NewAsksBeforeDroppingChanges()
        Dim log = TempFile("changed.log", "2026/11/02 09:00:00,起動,", "2026/11/02 18:30:00,終了,")
        Run(Sub(m)
                OpenAndFetch(m, log)
                ' Cancel leaves the data and the unsaved mark as they are.
                Answer(DialogResult.Cancel)
                m.MenuItem新規作成.PerformClick()
                Assert.Equal("変更内容を保存しますか？", Messages.Last())
                Assert.Equal(log & " * - PCLog", m.Text)
                ' No drops the changes without saving, so the list is emptied.
                Answer(DialogResult.No)
                m.MenuItem新規作成.PerformClick()
                Assert.Equal(0, m.ListView1.Items.Count)
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub PairingRules()
        ' A stop without a start and a second start are passed over; an unexpected shutdown ends
        ' the session at the time in its message; a last start stays open.
        Dim log = TempFile("rules.log",
                           "2026/11/01 08:00:00,終了,",
                           "2026/11/02 09:00:00,起動,",
                           "2026/11/02 10:00:00,起動,",
                           "2026/11/02 12:00:00,終了,",
                           "2026/11/02 12:30:00,終了,",
                           "2026/11/03 09:00:00,起動,",
                           "2026/11/04 08:00:00,異常,以前のシステム シャットダウン (2026/11/03 21:15:00) は予期されていませんでした。",
                           "2026/11/04 08:00:05,起動,")
        Run(Sub(m)
                OpenFile(m, log)
                ' The 10:00 start is passed over, so 09:00 to 12:00 gives 3:00; the unexpected
                ' shutdown ends the next session at 21:15 from its message, 12:15 after 09:00; the
                ' last start has no end.
                Assert.Equal({"2026/11/02(月) 09:00|2026/11/02(月) 12:00|3:00",
                              "2026/11/03(火) 09:00|2026/11/03(火) 21:15|12:15",
                              "2026/11/04(水) 08:00||"}, Rows(m.ListView2, 1, 2, 3))
                ' The session ended by the shutdown carries its message in the fourth subitem.
                Assert.StartsWith("以前のシステム", m.ListView2.Items(1).SubItems(4).Text)
                Assert.Equal(Color.FromArgb(255, 255, 128), m.ListView2.Items(1).SubItems(1).BackColor)
                ' All 8 lines count as entries, one of them 異常, while the second count is the
                ' number of sessions, 3.
                Assert.Equal("イベントログ: 8 (異常: 1)    使用時間: 3", m.ToolStripStatusLabel1.Text)
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub MonthListRunsFromTheLastEntryBackToTheFirstAcrossTheYear()
        Dim log = TempFile("years.log", "2025/12/30 09:00:00,起動,", "2025/12/30 10:00:00,終了,", "2026/02/01 09:00:00,起動,")
        Run(Sub(m)
                OpenFile(m, log)
                ' January has no entry yet is still listed, so the months run back one at a time
                ' from the last entry to the first.
                Assert.Equal({"2026年02月", "2026年01月", "2025年12月"}, m.cmbMonth.Items.Cast(Of String)())
                Assert.Equal("2026年02月", m.cmbMonth.Text)
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub FailedLoadIsLoggedAndKeepsTheOpenFile()
        Dim empty = TempFile("empty.log")
        Dim kept = TempFile("kept.log", "2026/11/02 09:00:00,起動,", "2026/11/02 18:00:00,終了,")
        ' Its last line has no comma, so reading the file fails.
        Dim shortRow = TempFile("short-row.log", "2026/11/03 09:00:00,起動,", "2026/11/03 18:00:00")
        Run(Sub(m)
                OpenFile(m, kept)
                AnswerFile(shortRow)
                Answer(DialogResult.OK)
                m.MenuItem開く.PerformClick()
                Assert.StartsWith("ファイル入力エラー", Messages.Last())
                ' The failed load keeps the file that was open before, with its title and rows.
                Assert.Equal(kept & " - PCLog", m.Text)
                Assert.Equal({"2026/11/02(月) 09:00:00|起動", "2026/11/02(月) 18:00:00|終了"}, Rows(m.ListView1, 1, 2))
                AnswerFile(empty)
                Answer(DialogResult.OK)
                m.MenuItem開く.PerformClick()
                Assert.StartsWith("ファイル入力エラー", Messages.Last())
                ' Each failure is also appended to Err.log in the program folder; its last line
                ' comes from the empty file.
                Assert.Contains(" ファイル入力エラー (9) ", File.ReadAllLines(mdlCommon.strPgmDir & "\Err.log").Last())
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
    End Sub
End Class
