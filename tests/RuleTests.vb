Public Class RuleTests
    <Fact>
    Sub EncryptDecryptBothWaysAndBadData()
        Dim secret = Fun_EncryptDecrypt("0,2026/12/15", True)
        Assert.NotEqual("0,2026/12/15", secret)
        Assert.Equal("0,2026/12/15", Fun_EncryptDecrypt(secret, False))
        Dim bad As String = Nothing
        Run(Sub(m)
                ' The decrypt error shows a modal box, so its answer is queued before the call for
                ' App's timer to find.
                Answer(DialogResult.OK)
                bad = Fun_EncryptDecrypt("not the licence data", False)
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
        ' Checked after Run returns, since the body runs on the program's own thread.
        Assert.Equal("@Error", bad)
        Assert.StartsWith("暗号複号化エラー", Messages.Last())
    End Sub

    <Fact>
    Sub PrintTextShrinksToSixPointsThenIsCut()
        Using bitmap As New Bitmap(10, 10), g = Graphics.FromImage(bitmap)
            Dim e As New Printing.PrintPageEventArgs(g, Rectangle.Empty, Rectangle.Empty, Nothing)
            Dim font As New Font(FontFamily.GenericSansSerif, 10)
            Dim text = "9:00～18:00"
            Assert.Same(font, Fun_PrintSizeChg(e, text, font, 1000))
            Dim width = g.MeasureString(text, font).Width
            Dim smaller = Fun_PrintSizeChg(e, text, font, width * 0.8F)
            Assert.InRange(smaller.Size, 6, 9)
            Assert.Equal("9:00～18:00", text)
            Dim longText = New String("9"c, 200)
            ' Even at six points, 200 digits overflow 100 units, so the text itself gets
            ' shortened.
            Dim smallest = Fun_PrintSizeChg(e, longText, font, 100)
            Assert.Equal(6, smallest.Size)
            Assert.InRange(longText.Length, 1, 199)
            Assert.InRange(g.MeasureString(longText, smallest).Width, 0, 100)
        End Using
    End Sub
End Class
