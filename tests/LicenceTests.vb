Imports Microsoft.Win32

''' <summary>
''' Checks the version and licence key dialogs and the trial period. The trial start is kept as a
''' value under the current user's registry key, written through Fun_EncryptDecrypt, and
''' Fun_LicenseKeyCheck accepts it on the seventh day back and refuses it on the eighth.
''' </summary>
Public Class LicenceTests
    <Fact>
    Sub VersionAndLicenceDialogsRefuseWrongKeys()
        Dim version As String = Nothing, trial As String = Nothing
        Run(Sub(m)
                ' This answer opens the licence key dialog from inside frmVersion, so the next
                ' answer is used while frmVersion is still waiting.
                Answer(Sub(f)
                           Dim d = CType(f, frmVersion)
                           version = d.lblVersion.Text
                           trial = d.lblLicenseMsg.Text
                           d.btnLicenseKey.PerformClick()
                           d.Close()
                       End Sub)
                Answer(Sub(f)
                           Dim k = CType(f, frmLicenseKey)
                           ' The short key is refused before any check; the well-formed key asks
                           ' whether to start, and then the check fails.
                           k.txtKey.Text = "1234"
                           k.btnOK.PerformClick()
                           k.txtKey.Text = "L000-0000-0000-0000"
                           k.btnOK.PerformClick()
                           k.btnCancel.PerformClick()
                       End Sub)
                ' One answer for each of the three messages from the key dialog, in the order they
                ' appear.
                Answer(DialogResult.OK)
                Answer(DialogResult.Yes)
                Answer(DialogResult.OK)
                m.MenuItemバージョン情報.PerformClick()
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
        Assert.Equal("Version 1.0.0", version)
        ' The trial began with the tests' first start.
        Assert.Equal("※試用期限 " & Today.AddDays(7).ToString("yyyy年M月d日"), trial)
        ' Skip(3) passes over the trial message and the titles of the two dialogs.
        Assert.Equal({"ライセンスキーを正しく入力してください", "ライセンス認証を開始します", "認証できませんでした" & vbCrLf & "ライセンスキーを確認してください"}, Messages.Skip(3))
    End Sub

    <Fact>
    Sub TrialRunsSevenDaysThenRefuses()
        Dim results As New List(Of Boolean)
        ' Writes the trial start under the value name that the program reads.
        Dim setStart = Sub(value As Object)
                           Using key = Registry.CurrentUser.CreateSubKey("Software\PA\Key")
                               key.SetValue("01.01", value)
                           End Using
                       End Sub
        Run(Sub(m)
                ' The current value is kept and put back in Finally, so later runs still find
                ' their own trial start.
                Dim started = Registry.CurrentUser.OpenSubKey("Software\PA\Key").GetValue("01.01")
                Try
                    For Each days In {7, 8}
                        ' A start 7 days back still passes, while 8 days back is past the period.
                        setStart(Fun_EncryptDecrypt("0," & Today.AddDays(-days).ToString("yyyy/MM/dd"), True))
                        ' Each check shows its own message, answered No.
                        Answer(DialogResult.No)
                        results.Add(Fun_LicenseKeyCheck())
                    Next
                Finally
                    setStart(started)
                End Try
            End Sub, "AutoLogGet=0", "WarningMsgOff=1")
        Assert.Equal({True, False}, results)
        ' Messages(0) is the trial message from the program's start; with the start 7 days back,
        ' the last trial day shown is today.
        Assert.StartsWith("このソフトは " & Today.ToString("yyyy年M月d日") & " まで試用できます", Messages(1))
        Assert.StartsWith("このソフトの試用期間が終了しました", Messages(2))
    End Sub
End Class
