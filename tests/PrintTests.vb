Imports System.IO

Public Class PrintTests
    ''' <summary>Where the stand-in printer (cups-pdf) puts each printed job.</summary>
    Private Shared ReadOnly Pdfs As String = If(Environment.GetEnvironmentVariable("PDF_DIR"), Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF"))

    ''' <summary>
    ''' Full paths of the PDFs now present; an empty array while the folder does not exist.
    ''' </summary>
    Private Shared Function Printed() As String()
        Return If(Directory.Exists(Pdfs), Directory.GetFiles(Pdfs, "*.pdf"), {})
    End Function

    ''' <summary>Waits for the next PDF after those given and returns its text.</summary>
    Private Shared Function PrintedText(before As String()) As String
        ' Polls up to 120 times, 500 ms apart, so it gives up after roughly a minute.
        For i = 1 To 120
            ' Except compares path strings, so only files absent from the snapshot count; if
            ' several appear, only the first is read.
            Dim added = Printed().Except(before).ToArray()
            If added.Length > 0 Then
                Threading.Thread.Sleep(1000)
                ' The output argument "-" makes pdftotext write the text to standard output, which
                ' is redirected and read to the end; the quotes keep a path with spaces as one
                ' argument.
                Dim pdftotext = Process.Start(New ProcessStartInfo("pdftotext", """" & added(0) & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Return pdftotext.StandardOutput.ReadToEnd()
            End If
            Threading.Thread.Sleep(500)
        Next
        Return "(nothing printed)"
    End Function

    <Fact>
    Sub ToolbarPrintsTheMonthWithoutAsking()
        Dim before = Printed()
        Run(Sub(m)
                m.cmbMonth.SelectedItem = "2026年11月"
                m.ToolStripButton印刷.PerformClick()
            End Sub, "WarningMsgOff=1")
        Assert.Single(Messages)
        Dim page = PrintedText(before)
        Assert.Contains("11/30", page)
        Assert.Contains("9:00", page)
    End Sub

    <Fact>
    Sub MenuPrintAsksFirst()
        Dim before = Printed()
        Run(Sub(m)
                ' Each queued answer serves the next click: No declines the first, Yes lets the
                ' second print, so one PDF is expected.
                Answer(DialogResult.No)
                m.MenuItem印刷.PerformClick()
                Answer(DialogResult.Yes)
                m.MenuItem印刷.PerformClick()
            End Sub, "WarningMsgOff=1")
        Assert.Contains(" を印刷します" & vbNewLine & vbNewLine & "プリンター: PDF", Messages(1))
        Dim page = PrintedText(before)
        Assert.Contains("12/30", page)
        Assert.Contains("8:30", page)
        ' Waits three seconds so a late second job would show, then counts exactly one new PDF.
        Threading.Thread.Sleep(3000)
        Assert.Equal(before.Length + 1, Printed().Length)
    End Sub

    <Fact>
    Sub PreviewDrawsThePage()
        Dim preview As PrintPreviewDialog = Nothing
        Dim pages = 0
        Run(Sub(m)
                AddHandler m.PrintDocument1.PrintPage, Sub() pages += 1
                Answer(Sub(f)
                           preview = TryCast(f, PrintPreviewDialog)
                           ' The page is drawn when the dialog first paints, later on a busy machine.
                           Dim wait = Stopwatch.StartNew()
                           ' Pumps messages for up to 30 seconds until PrintPage has run, then
                           ' closes the dialog so PerformClick can return.
                           While pages = 0 AndAlso wait.Elapsed.TotalSeconds < 30
                               Application.DoEvents()
                           End While
                           f.Close()
                       End Sub)
                m.ToolStripButton印刷プレビュー.PerformClick()
                Assert.Same(m.PrintDocument1, preview.Document)
            End Sub, "WarningMsgOff=1")
        Assert.Equal(1, pages)
        Assert.Equal(2, Messages.Count)
    End Sub

    <Fact>
    Sub PrintNeedsAMonthAndAnInstalledPrinter()
        Run(Sub(m)
                Answer(DialogResult.OK)
                ' With the Printer setting pointing at Nowhere, printing reports that printer as
                ' not found.
                m.ToolStripButton印刷.PerformClick()
                Assert.Equal("指定のプリンターが見つかりません" & vbNewLine & vbNewLine & "プリンター名: Nowhere", Messages.Last())
                ' After 新規作成 there is no data, so preview reports nothing to print.
                m.MenuItem新規作成.PerformClick()
                Answer(DialogResult.OK)
                m.ToolStripButton印刷プレビュー.PerformClick()
                Assert.Equal("印刷するデータがありません", Messages.Last())
            End Sub, "Printer=Nowhere", "WarningMsgOff=1")
    End Sub
End Class
