Imports System.IO

Public Class UpdateTests
    <Fact>
    Sub UpdateCheckSaysWhetherANewerVersionExists()
        ' The first check reads stubs/Ver.ini, found four folders above Dir, as a file URI; it
        ' reports no newer version than 1.0.0.
        Dim standIn = New Uri(Path.GetFullPath(Path.Combine(Dir, "../../../../stubs/Ver.ini"))).AbsoluteUri
        Dim newer = Path.Combine(Work, "Ver.ini")
        File.WriteAllLines(newer, {"[Ver]", "PCLog=1.2.0", "[Next]", "PCLog="})
        Run(Sub(m)
                Answer(DialogResult.OK)
                m.MenuItem更新プログラムの確認.PerformClick()
            End Sub, "VerIniURL=" & standIn, "AutoLogGet=0", "WarningMsgOff=1")
        Assert.Equal("最新バージョンがインストールされています" & vbNewLine & "更新の必要はありません" & vbNewLine & vbNewLine & "バージョン: 1.0.0", Messages.Last())
        ' Stored in the settings between runs, so the second run checks against the file listing
        ' 1.2.0.
        Fun_IniSet("Setting", "VerIniURL", New Uri(newer).AbsoluteUri)
        RunAgain(Sub(m)
                     Answer(DialogResult.No)
                     m.MenuItem更新プログラムの確認.PerformClick()
                 End Sub)
        Assert.StartsWith("最新バージョンが利用可能です", Messages.Last())
        Assert.EndsWith("バージョン: 1.0.0 → 1.2.0", Messages.Last())
        ' Declining with No leaves no Ver.ini in the program folder.
        Assert.False(File.Exists(mdlCommon.strPgmDir & "\Ver.ini"))
    End Sub
End Class
