''' <summary>
''' Each test changes settings through a dialog, checks that the main form reacts at once, reads the
''' stored values back from section "Setting" with Fun_IniGet, then uses RunAgain to check that a
''' second run picks them up. For the printer test, the first run starts with Printer=Nowhere and
''' the dialog picks PDF and the last tray. For the options test, with AutoLogGet saved as 0, the
''' second run shows an empty ListView2 until the event-log menu item is clicked; GraphColorNor is
''' stored as SteelBlue although the test never touches it. For the notice test, the answer is
''' queued before Run because the notice form opens at start while WarningMsgOff is unset.
''' </summary>
Public Class SettingsTests
    <Fact>
    Sub PrinterSettingsAreSavedAndUsed()
        Dim tray As String = Nothing
        Run(Sub(m)
                Answer(Sub(f)
                           Dim d = CType(f, frmPrinterSetting)
                           d.cmbPrinter.SelectedItem = "PDF"
                           d.cmbPrinterTray.SelectedIndex = d.cmbPrinterTray.Items.Count - 1
                           tray = d.cmbPrinterTray.Text
                           d.btnPrinterProperty.PerformClick()
                           d.btnOK.PerformClick()
                       End Sub)
                m.MenuItemプリンター設定.PerformClick()
                Assert.Equal("印刷 (PDF)", m.ToolStripButton印刷.ToolTipText)
            End Sub, "Printer=Nowhere", "AutoLogGet=0", "WarningMsgOff=1")
        Assert.Equal({"PDF", tray}, {Fun_IniGet("Setting", "Printer", ""), Fun_IniGet("Setting", "PrinterTray", "")})
        RunAgain(Sub(m) Assert.Equal("印刷 (PDF)", m.ToolStripButton印刷.ToolTipText))
    End Sub

    <Fact>
    Sub OptionsAreSavedAndUsed()
        Run(Sub(m)
                Answer(Sub(f)
                           Dim d = CType(f, frmSetting)
                           d.cmbTimeFormat.SelectedIndex = 1
                           d.ckAutoLogGet.Checked = False
                           d.ckGraphSelColor.Checked = False
                           d.txtPrintPCName.Text = "端末A"
                           d.btnOK.PerformClick()
                       End Sub)
                m.ToolStripButtonオプション.PerformClick()
                Assert.Equal("2日 11:30", m.ListView2.Items(5).SubItems(3).Text)
            End Sub, "WarningMsgOff=1")
        Assert.Equal({"1", "0", "0", "端末A", "SteelBlue"},
                     {"TimeFormat", "AutoLogGet", "GraphSelColor", "PrintPCName", "GraphColorNor"}.Select(Function(k) Fun_IniGet("Setting", k, "")))
        RunAgain(Sub(m)
                     Assert.Equal(0, m.ListView2.Items.Count)
                     m.MenuItemイベントログ取得.PerformClick()
                     Assert.Equal("1日 14:00", m.ListView2.Items(3).SubItems(3).Text)
                     Assert.Equal("端末A", mdlMain.strPrintPCName)
                 End Sub)
    End Sub

    <Fact>
    Sub NoticeChoiceIsSaved()
        Dim checkedLater As Boolean
        Answer(Sub(f)
                   CType(f, frmWarningMsg).ckWarningMsgOff.Checked = True
                   CType(f, frmWarningMsg).btnOK.PerformClick()
               End Sub)
        Run(Sub(m)
            End Sub, "AutoLogGet=0")
        Assert.Equal("1", Fun_IniGet("Setting", "WarningMsgOff", ""))
        ' Not at start any more; from the menu it is, with the box checked.
        RunAgain(Sub(m)
                     Answer(Sub(f)
                                checkedLater = CType(f, frmWarningMsg).ckWarningMsgOff.Checked
                                f.Close()
                            End Sub)
                     m.MenuItem注意事項.PerformClick()
                 End Sub)
        Assert.True(checkedLater)
    End Sub
End Class
