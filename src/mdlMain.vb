' Startup entry point that reads the user's settings from an INI file into module-level public
' fields, then runs the main form. Main blocks a second instance, derives the program's paths and
' requires the settings file, then fills the printer, display and print-label settings before the
' license check. Those fields are shared state that forms read and write back, as the warning
' dialog does with blnWarningMsgOff through Fun_IniSet.
Option Explicit On
Option Strict On

Imports System.Drawing
Imports System.Drawing.Printing

''' <summary>
''' The public fields below get their startup values only in Main, so anything that reads them must
''' run after Main has loaded the settings.
''' </summary>
Module mdlMain

    ' 起動時に警告画面を表示しないか設定
    Public blnWarningMsgOff As Boolean
    ' 起動時に自動でログ取得するか設定
    Public blnAutoLogGet As Boolean
    ' 時間表示形式
    Public intTimeFormat As Integer
    ' 選択したグラフの色を変更するか
    Public blnGraphSelColor As Boolean
    ' グラフ表示色(通常)
    Public clrGraphColorNor As Color
    ' グラフ表示色(選択中)
    Public clrGraphColorSel As Color
    ' PC:マシン名を印刷する
    Public blnPrintPCName As Boolean
    ''' <summary>
    ''' Label printed for the machine; Main replaces the "(未設定)" sentinel with "PC: " plus the
    ''' machine name.
    ''' </summary>
    Public strPrintPCName As String
    ' USER:ユーザー名を印刷する
    Public blnPrintUserName As Boolean
    ''' <summary>
    ''' Label printed for the user; Main replaces the "(未設定)" sentinel with "User: " plus the
    ''' logged-on user name.
    ''' </summary>
    Public strPrintUserName As String
    ' 自由入力領域
    Public strPrintFreeInput As String

    ''' <summary>
    '''  起動
    ''' </summary>
    <STAThread>
    Public Sub Main()
        ' PrintDocumentオブジェクトのインスタンスを作成    ※Windwos11ではstartApp直下ではプリンター一覧が取得できないためここに移動
        Dim objPrinter As New PrintDocument()

        ' スタイルをWindowsXPに設定
        Application.EnableVisualStyles()

        ' 多重起動の抑止
        If Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName).Length > 1 Then
            ' The count includes the current process, so more than one means another process with
            ' the same name is running; End stops the program at once.
            MessageBox.Show("既に起動しています", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End
        End If

        ' プログラムID
        strPgmID = "01.01"
        ' Left(strPgmID, 2) gives "01", so an assembly named "Foo" yields strWebURL &
        ' "jump/01_foo.html".
        strPgmURL = strWebURL & "jump/" & Left(strPgmID, 2) & "_" & My.Application.Info.AssemblyName.ToLower & ".html"
        ' プログラムデータディレクトリ
        strPgmDir = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" _
            & My.Application.Info.CompanyName & "\" & My.Application.Info.AssemblyName
        ' 設定ファイル
        strIniFile = strPgmDir & "\" & My.Application.Info.AssemblyName & ".ini"
        ' 設定ファイルが存在しなかったら終了
        If System.IO.File.Exists(strIniFile) = False Then
            ' Every setting below is read from this file, so the program stops here rather than
            ' start without it.
            MessageBox.Show("設定ファイルが見つかりません" & vbCrLf & "ソフトを再インストールしてください", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End
        End If

        ' 印刷用プリンター名称取得
        strPrinter = Fun_IniGet("Setting", "Printer", objPrinter.PrinterSettings.PrinterName, "")
        ' An empty printer name falls back to the system default printer.
        If strPrinter = "" Then strPrinter = objPrinter.PrinterSettings.PrinterName

        ' 印刷用プリンタートレイ
        strPrinterTray = Fun_IniGet("Setting", "PrinterTray", "", "")
        ' A missing or empty tray name becomes the default page source, which only an installed
        ' printer has.
        If strPrinterTray = "" AndAlso objPrinter.PrinterSettings.IsValid Then strPrinterTray = objPrinter.DefaultPageSettings.PaperSource.SourceName

        ' 起動時に警告画面を表示しないか設定
        blnWarningMsgOff = Fun_IniGet("Setting", "WarningMsgOff", "0", "") = "1"
        ' 起動時に自動でログ取得するか設定
        blnAutoLogGet = Fun_IniGet("Setting", "AutoLogGet", "1", "") = "1"
        ' 時間表示形式（0:◯時間◯分表示, 1:◯時間表示, 2:◯分表示）
        intTimeFormat = CInt(Fun_IniGet("Setting", "TimeFormat", "0", ""))
        ' 選択したグラフの色を変更するか
        blnGraphSelColor = Fun_IniGet("Setting", "GraphSelColor", "1", "") = "1"
        ' グラフ表示色(通常)
        clrGraphColorNor = System.Drawing.ColorTranslator.FromHtml(Fun_IniGet("Setting", "GraphColorNor", "SteelBlue", ""))
        ' グラフ表示色(選択中)
        clrGraphColorSel = System.Drawing.ColorTranslator.FromHtml(Fun_IniGet("Setting", "GraphColorSel", "IndianRed", ""))

        ' PC:マシン名を印刷する
        blnPrintPCName = Fun_IniGet("Setting", "PrintPCNameCk", "1", "") = "1"
        strPrintPCName = Fun_IniGet("Setting", "PrintPCName", "(未設定)", "")
        ' Only the exact sentinel is replaced; any other stored text, even empty, is printed as it
        ' is.
        If strPrintPCName = "(未設定)" Then strPrintPCName = "PC: " & Environment.MachineName

        ' USER:ユーザー名を印刷する
        blnPrintUserName = Fun_IniGet("Setting", "PrintUserNameCk", "1", "") = "1"
        strPrintUserName = Fun_IniGet("Setting", "PrintUserName", "(未設定)", "")
        ' As with the PC label, only the exact sentinel gets the default text.
        If strPrintUserName = "(未設定)" Then strPrintUserName = "User: " & Environment.UserName

        ' 自由入力領域
        strPrintFreeInput = Fun_IniGet("Setting", "PrintFreeInput", "", "")

        ' 更新確認用URL
        strVerIniURL = Fun_IniGet("Setting", "VerIniURL", strVerIniURL, "")

        ' ライセンスキーチェック
        If Not Fun_LicenseKeyCheck() Then End

        '  メインフォームを表示
        Call Application.Run(New frmMain())

    End Sub

End Module
