''' <summary>
''' Passes when the event viewer item runs without throwing or showing a dialog that has no queued
''' answer.
''' </summary>
Public Class EventViewerTests
    <Fact>
    Sub EventViewerItemStartsTheEventViewer()
        Run(Sub(m) m.MenuItemイベントビューアーを開く.PerformClick(), "AutoLogGet=0", "WarningMsgOff=1")
    End Sub
End Class
