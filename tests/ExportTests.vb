Imports System.IO

''' <summary>
''' Saves the fetched sessions as a CSV named in the save dialog, then reads it back in the system
''' default encoding.
''' </summary>
Public Class ExportTests
    <Fact>
    Sub UsageTimesExportAsCsv()
        Dim csv = Path.Combine(Work, "usage.csv")
        File.Delete(csv)
        Run(Sub(m)
                AnswerFile(csv)
                Answer(DialogResult.OK)
                m.MenuItem使用時間ファイル出力.PerformClick()
                Assert.Equal("保存しました" & vbCrLf & vbCrLf & csv, Messages.Last())
            End Sub, "WarningMsgOff=1")
        Dim lines = File.ReadAllLines(csv, Text.Encoding.Default)
        ' A header line plus the nine sessions; the last is still open, so its end and time stay
        ' empty.
        Assert.Equal(10, lines.Length)
        Assert.Equal({"起動日時,終了日時,時間", "2026/10/30 08:55,2026/10/30 17:40,8:45"}, lines.Take(2))
        Assert.Equal("2026/11/04 09:10,2026/11/05 23:10,38:00", lines(4))
        Assert.Equal("2026/12/14 08:30,,", lines(9))
    End Sub
End Class
