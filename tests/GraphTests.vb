''' <summary>
''' Checks the month graph: one row of text per day, cut at midnight, giving start～end and hours, a
''' month total on the status bar, and a bitmap in pBox1 whose bar colour marks the chosen session.
''' </summary>
Public Class GraphTests
    <Fact>
    Sub MonthChoiceRedrawsTheGraph()
        Run(Sub(m)
                ' Setting the month is enough to redraw the graph.
                m.cmbMonth.SelectedItem = "2026年10月"
                Assert.Equal({"10/30 (金)", "8:55～17:40", "8:45"}, {m.txtDay29.Text, m.txtBiko29.Text, m.txtTime29.Text})
                ' A session that runs past midnight counts only up to 24:00 on its first day,
                ' 22:30 to 24:00 giving 1:30, so the month total is 8:45 + 1:30 = 10:15.
                Assert.Equal({"10/31 (土)", "22:30～", "1:30"}, {m.txtDay30.Text, m.txtBiko30.Text, m.txtTime30.Text})
                Assert.Equal("合計:  10:15", m.ToolStripStatusLabel3.Text)
            End Sub, "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub DaysAcrossMidnightAndWholeDays()
        Run(Sub(m)
                m.cmbMonth.SelectedItem = "2026年11月"
                Dim day = Function(i As Integer) m.PanelGraph.Controls("txtBiko" & i).Text & "|" & m.PanelGraph.Controls("txtTime" & i).Text
                Assert.Equal("～1:15|1:15", day(0))
                Assert.Equal("9:10～|14:50", day(3))
                Assert.Equal("～23:10|23:10", day(4))
                Assert.Equal("20:00～|4:00", day(9))
                ' The session from 20:00 on row 9 to 7:30 on row 12 fills the two rows between it
                ' whole.
                Assert.Equal("0:00～24:00|24:00", day(10))
                Assert.Equal("0:00～24:00|24:00", day(11))
                Assert.Equal("～7:30|7:30", day(12))
                ' November has 30 days, so row 30 stays blank.
                Assert.Equal("", m.txtDay30.Text & day(30).Trim("|"c))
                ' The day rows give 1:15 + 9:30 + 14:50 + 23:10 + 8:40 + 4:00 + 24:00 + 24:00 +
                ' 7:30 + 8:00 = 124:55, that is 5 days of 24 hours plus 4:55.
                Assert.Equal("合計:  124:55 (5日 4:55)", m.ToolStripStatusLabel3.Text)
            End Sub, "WarningMsgOff=1")
    End Sub

    <Fact>
    Sub ChosenSessionIsDrawnInTheChosenColour()
        Run(Sub(m)
                ' Choosing a session in ListView2 switches the graph to that session's month.
                m.ListView2.Items(5).Selected = True
                Assert.Equal("2026年11月", m.cmbMonth.Text)
                Dim graph = CType(m.pBox1.Image, Bitmap)
                ' A bar runs at y = day × 22 + 29, from x = 5 at 0:00 to 405 at 24:00.
                Assert.Equal(Color.IndianRed.ToArgb(), graph.GetPixel(200, 10 * 22 + 29).ToArgb())
                Assert.Equal(Color.SteelBlue.ToArgb(), graph.GetPixel(205, 1 * 22 + 29).ToArgb())
            End Sub, "WarningMsgOff=1")
    End Sub
End Class
