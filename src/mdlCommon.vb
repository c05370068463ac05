Option Explicit On
Option Strict On

Module mdlCommon

    '共通変数
    Public strPgmID As String       '起動時パラメータから読み込んだプログラムID
    ''' <summary>
    ''' Opened with Process.Start by Fun_UpdateCheck when the user accepts the offer of a newer
    ''' version of this same program.
    ''' </summary>
    Public strPgmURL As String
    ''' <summary>
    ''' Base folder for Err.log, for files fetched by Fun_DownloadFile and for the Ver.ini that
    ''' Fun_UpdateCheck reads and then deletes.
    ''' </summary>
    Public strPgmDir As String
    ''' <summary>
    ''' Default INI path, used by Fun_IniGet and Fun_IniSet whenever their optional strIni argument
    ''' is left empty.
    ''' </summary>
    Public strIniFile As String
    ''' <summary>
    ''' Fun_PrinterSet matches this name exactly against the installed printers and stops with a
    ''' message if none matches.
    ''' </summary>
    Public strPrinter As String
    ''' <summary>
    ''' Compared with each PaperSource.SourceName in Fun_PrinterSet; if no tray matches, the
    ''' printer's default tray stays in place.
    ''' </summary>
    Public strPrinterTray As String

    'プリンター操作
    Public Const PRINTACTION_PROPERTIES As Long = 1
    Public Const PRINTACTION_DOCUMENTDEFAULTS As Integer = 6

    'ソフトウェア更新確認

    '更新確認用URL
    Public strWebURL As String = "https://software-site.example/"
    Public strKeyIniURL As String = "https://software-site.example/Key/Key.ini"
    Public strKeyEncURL As String = "https://software-site.example/Key/KeyEnc.txt"
    Public strKeyIniFTP As String = "ftp://ftp.software-site.example/software-site.example/public_html/Key/Key.ini"
    Public strKeyEncFTP As String = "ftp://ftp.software-site.example/software-site.example/public_html/Key/KeyEnc.txt"
    Public strKeyIniFile As String = "\Key.ini"
    Public strKeyEncFile As String = "\KeyEnc.txt"
    Public strKeyFile As String = "\Key.txt"
    Public strVerIniURL As String = "https://software-site.example/Key/Ver.ini"
    ''' <summary>
    ''' The local file names start with a backslash so they can be appended straight to strPgmDir;
    ''' Fun_DownloadFile saves to strPgmDir &amp; "\" &amp; the URL's file name, which is the same
    ''' path as strPgmDir &amp; strVerIniFile.
    ''' </summary>
    Public strVerIniFile As String = "\Ver.ini"

    'INIファイル設定クラスインポート
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpApplicationName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpKeyName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' The ANSI variants are declared, with LPStr marshaling, so section, key, value and path are
    ''' passed as single-byte strings.
    ''' </summary>
    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpAppName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpKeyName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpString As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer

    'プリンターコマンド
    Public Declare Function SHInvokePrinterCommand Lib "Shell32.dll" Alias "SHInvokePrinterCommandA" (ByVal hwnd As Integer, ByVal uAction As Integer, ByVal lpBuf1 As String, ByVal lpBuf2 As String, ByVal fModal As Integer) As Integer

    'INIファイル読込み
    Public Function Fun_IniGet(ByVal strSec As String, ByVal strKey As String, ByVal strDef As String, Optional ByVal strIni As String = "") As String

        Dim strRet As String

        ' The API copies the value, or strDef when the key or file is missing, into this
        ' 1024-character buffer and ends it with a null character.
        strRet = Space(1024)
        If strIni = "" Then
            strIni = strIniFile
        End If
        GetPrivateProfileString(strSec, strKey, strDef, strRet, Len(strRet), strIni)

        ' Only the text before the first null character is kept, so the space padding of the
        ' buffer is not returned; values longer than the buffer come back cut to its size.
        Fun_IniGet = Left(strRet, InStr(strRet, vbNullChar) - 1)

    End Function

    'INIファイル書込み
    Public Function Fun_IniSet(strSec As String, strKey As String, strValue As String, Optional ByVal strIni As String = "") As Boolean

        If strIni = "" Then
            strIni = strIniFile
        End If
        WritePrivateProfileString(strSec, strKey, strValue, strIni)
        ' Returns True whatever the API call reports.
        Fun_IniSet = True

    End Function

    'エラーメッセージを表示し、ログファイルに保存
    Public Function Fun_ErrMsgLog(strLogMsg As String, Optional strSubMsg As String = "") As Boolean

        ' The dialog appears only while an error is pending, as when called from an On Error
        ' handler; the log line below is written in every case.
        If Err.Number <> 0 Then
            MessageBox.Show(strLogMsg & vbNewLine & "(" & Err.Number & ") " & Err.Description & CStr(IIf(strSubMsg = "", "", vbNewLine & vbNewLine & strSubMsg)), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Newlines in the error description become "|" so each entry stays on one line of Err.log,
        ' as in "timestamp message (number) description submessage", written in the system's
        ' default ANSI encoding.
        Call IO.File.AppendAllText(strPgmDir & "\Err.log", Now.ToString("yyyy/MM/dd HH:mm:ss ") & strLogMsg & " (" & Err.Number & ") " & Err.Description.Replace(vbNewLine, "|") & CStr(IIf(strSubMsg = "", "", " " & strSubMsg)) & vbNewLine, System.Text.Encoding.Default)

        Return True

    End Function

    '確認してファイルを表示
    Public Function Fun_ShowFile(strFilePath As String) As Boolean

        ' The path is checked first so the user gets a message instead of an exception;
        ' Process.Start then opens the file with its associated application.
        If IO.File.Exists(strFilePath) = False Then
            MessageBox.Show("ファイルが見つかりません" & vbNewLine & vbNewLine & strFilePath, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Process.Start(strFilePath)

        Return True

    End Function

    'テキストボックスでEnterキーで次のコントロールへ
    Public Sub Sub_SelectNextControl(Fm As Form, e As KeyEventArgs)

        ' Enter is handled only when the active control is not a multiline TextBox, so Enter still
        ' inserts a new line there; Shift+Enter moves focus backwards.
        If TypeOf (Fm.ActiveControl) IsNot TextBox OrElse CType(Fm.ActiveControl, TextBox).Multiline = False Then
            Call Fm.SelectNextControl(Fm.ActiveControl, Not e.Shift, True, True, True)
            ' Suppressing the key stops the Enter from also reaching the control that now has
            ' focus.
            e.SuppressKeyPress = True
            ' Once focus has moved, text is preselected in single-line boxes and editable combos,
            ' so typing replaces it; drop-down-list combos open their list instead.
            If TypeOf (Fm.ActiveControl) Is TextBox AndAlso CType(Fm.ActiveControl, TextBox).Multiline = False Then
                CType(Fm.ActiveControl, TextBox).SelectAll()
            ElseIf TypeOf (Fm.ActiveControl) Is ComboBox AndAlso CType(Fm.ActiveControl, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then
                CType(Fm.ActiveControl, ComboBox).SelectAll()
            ElseIf TypeOf (Fm.ActiveControl) Is ComboBox AndAlso CType(Fm.ActiveControl, ComboBox).DropDownStyle = ComboBoxStyle.DropDownList Then
                CType(Fm.ActiveControl, ComboBox).DroppedDown = True
            ElseIf TypeOf (Fm.ActiveControl) Is RadioButton Then
                ' When focus lands on a radio button, focus is moved on once more, in the same
                ' direction.
                Call Fm.SelectNextControl(Fm.ActiveControl, Not e.Shift, True, True, True)
            End If
        End If

    End Sub

    '印刷やプレビューのための用紙設定
    Public Function Fun_PrinterSet(pDocument As System.Drawing.Printing.PrintDocument, pPreviewDialog As PrintPreviewDialog, pKind As Printing.PaperKind, strVH As String, blnPrint As Boolean, blnPrintMsg As Boolean) As Boolean

        Dim blnOK As Boolean

        'プリンターの確認
        blnOK = False
        ' The printer must be installed under the exact name in strPrinter; otherwise the function
        ' returns False before any paper setting is changed.
        For Each strMember As Object In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            If strMember.ToString = strPrinter Then
                pDocument.PrinterSettings.PrinterName = strPrinter
                blnOK = True
                Exit For
            End If
        Next
        If blnOK = False Then
            MessageBox.Show("指定のプリンターが見つかりません" & vbNewLine & vbNewLine & "プリンター名: " & strPrinter, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        '用紙の設定（給紙方法の設定）
        For Each pSource As Printing.PaperSource In pDocument.PrinterSettings.PaperSources
            ' No match leaves the document's current paper source as it is.
            If pSource.SourceName = strPrinterTray Then
                pDocument.DefaultPageSettings.PaperSource = pSource
                Exit For
            End If
        Next

        '用紙サイズの設定
        For Each p As Printing.PaperSize In pDocument.PrinterSettings.PaperSizes
            ' Likewise, if the printer offers no size of kind pKind, the current paper size is
            ' kept.
            If p.Kind = pKind Then
                pDocument.DefaultPageSettings.PaperSize = p
                Exit For
            End If
        Next
        ' "V" sets portrait and "H" landscape; any other value leaves the orientation untouched.
        If strVH = "V" Then
            pDocument.DefaultPageSettings.Landscape = False
        ElseIf strVH = "H" Then
            pDocument.DefaultPageSettings.Landscape = True
        End If

        '印刷するならメッセージを表示しプリンタへ送る
        If blnPrint = True Then
            If blnPrintMsg = True Then
                ' The confirmation lists printer, tray and paper kind; answering No returns False
                ' and nothing is sent.
                If MessageBox.Show(pDocument.DocumentName & " を印刷します" & vbNewLine & vbNewLine & "プリンター: " & strPrinter & vbNewLine & "給紙方法: " & strPrinterTray & vbNewLine & "用紙サイズ: " & pKind.ToString, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Return False
                End If
            End If
            pDocument.Print()
        Else
            pPreviewDialog.Document = pDocument
            pPreviewDialog.StartPosition = FormStartPosition.CenterParent
            ' IIf returns Object, hence the CType; the preview is 600x800 for "V" and 800x600 for
            ' every other value.
            pPreviewDialog.Size = CType(IIf(strVH = "V", New Size(600, 800), New Size(800, 600)), Size)
            pPreviewDialog.ShowDialog()
        End If

        Return True

    End Function

    'e.Graphics.MeasureString の幅指定を越えている場合フォントサイズを小さくする。それでも幅指定に収まらない場合（フォントサイズ６に達するほどの長い文字列は）文字を切る
    Public Function Fun_PrintSizeChg(e As System.Drawing.Printing.PrintPageEventArgs, ByRef strText As String, fontSize As System.Drawing.Font, sinWidth As Single) As System.Drawing.Font

        Dim i As Integer

        'フォントサイズを１ずつずらしてフォントサイズを決める
        Do While e.Graphics.MeasureString(strText, fontSize).Width > sinWidth
            ' Shrinks one point per pass until the measured width fits; for example 10pt text too
            ' wide at 10 and 9 but fitting at 8 ends at 8pt.
            fontSize = New Drawing.Font(fontSize.FontFamily, fontSize.Size - 1, fontSize.Style)
            ' Six points is the floor: a pass that would give 5.5 is reset to 6 and the loop stops
            ' even if the text is still too wide.
            If fontSize.Size < 6 Then
                fontSize = New Drawing.Font(fontSize.FontFamily, 6, fontSize.Style)
                Exit Do
            End If
        Loop

        '最小フォントサイズＧにおいても長すぎる場合は文字を削る
        If e.Graphics.MeasureString(strText, fontSize).Width > sinWidth Then
            ' strText is ByRef, so the caller receives the shortened text; characters are dropped
            ' from the end until the width fits, and if not even one character fits, the loop ends
            ' with only the first character kept.
            For i = Len(strText) To 1 Step -1
                strText = Left(strText, i)
                If e.Graphics.MeasureString(strText, fontSize).Width <= sinWidth Then
                    Exit For
                End If
            Next
        End If

        ' Returns the font to draw with, which may be a new Font object rather than the one passed
        ' in.
        Return fontSize

    End Function

    '文字列を暗号化、または複号化する
    Public Function Fun_EncryptDecrypt(ByVal strString As String, ByVal blnEnc As Boolean) As String

        Dim strRet As String        '返す値

        On Error GoTo ErrHand_Fun_EncryptDecrypt

        'パラメータの検証
        If strString = "" Then
            ' An empty input returns "" in both directions without any cryptography.
            Return ""
        End If

        'AesCryptoServiceProviderオブジェクトの作成
        Dim aes As New System.Security.Cryptography.AesCryptoServiceProvider
        'ブロックサイズ(bit)
        aes.BlockSize = 128
        '鍵サイズ(bit)
        aes.KeySize = 128
        'IV(初期化ベクトル)
        aes.IV = System.Text.Encoding.UTF8.GetBytes("AES_IV_16_BYTES_")
        '共有鍵（秘密鍵）
        aes.Key = System.Text.Encoding.UTF8.GetBytes("AES_KEY_16_BYTES")
        '動作モード
        aes.Mode = System.Security.Cryptography.CipherMode.CBC
        'パディングモード
        aes.Padding = System.Security.Cryptography.PaddingMode.PKCS7

        ' AES-128 in CBC mode with PKCS7 padding, using a fixed key and IV; the UTF-8 bytes of
        ' each fixed string must come to 16 to match the 128-bit sizes set above.
        If blnEnc = True Then

            '暗号化する文字列をバイト型配列に変換
            Dim bytes As Byte() = System.Text.Encoding.Unicode.GetBytes(strString)

            '暗号化オブジェクト（ICryptoTransform）作成
            Using encryptor As System.Security.Cryptography.ICryptoTransform = aes.CreateEncryptor()

                '暗号化する
                strRet = Convert.ToBase64String(encryptor.TransformFinalBlock(bytes, 0, bytes.Length))

            End Using

            '結果を返す
            Return strRet

        Else

            '複号化する文字列をバイト型配列に変換
            Dim bytes As Byte() = Convert.FromBase64String(strString)

            '複号化オブジェクト（ICryptoTransform）作成
            Using encryptor As System.Security.Cryptography.ICryptoTransform = aes.CreateDecryptor()

                '複号化する
                Dim bytesDecrypt As Byte() = encryptor.TransformFinalBlock(bytes, 0, bytes.Length)
                ' The text is encoded as UTF-16 and the ciphertext carried as Base64, so
                ' decryption reverses both steps; bad Base64 or a wrong key raises an error and
                ' ends in the handler.
                strRet = System.Text.Encoding.Unicode.GetString(bytesDecrypt)

            End Using

            '結果を返す
            Return strRet
        End If

        Exit Function

' "@Error" is a sentinel that callers such as Fun_LicenseKeyCheck test for, so it is never a real
' result.
ErrHand_Fun_EncryptDecrypt:
        Call Fun_ErrMsgLog("暗号複号化エラー", "")
        Return "@Error"

    End Function

    'ファイルのダウンロード
    Public Function Fun_DownloadFile(ByVal strURL As String) As Boolean

        Dim strFile As String       'ダウンロード先のフルパス

        On Error GoTo ErrHand_Fun_DownloadFile

        'URL から同名のファイルをダウンロードしそのまま保存する
        strFile = strPgmDir & "\" & IO.Path.GetFileName(strURL)
        ' Any earlier copy is removed first, so a failed download does not leave an old file that
        ' later reads would use.
        Call IO.File.Delete(strFile)
        Call My.Computer.Network.DownloadFile(strURL, strFile)

        Return True

ErrHand_Fun_DownloadFile:
        ' Every error, from the delete or from the download, ends here with the same connection
        ' message and False.
        Call MessageBox.Show("ファイルのダウンロードに失敗しました" & vbNewLine & vbNewLine & "インターネット接続を確認してください", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return False

    End Function

    'ファイルのアップロード
    Public Function Fun_UploadFile(ByVal strFTP As String) As Boolean

        Dim strFile As String       'アップロードするファイルのフルパス

        On Error GoTo ErrHand_Fun_UploadFile

        'URL と同名のファイルをアップロードする
        strFile = strPgmDir & "\" & IO.Path.GetFileName(strFTP)
        ' Sends the file in strPgmDir whose name equals the last segment of the FTP path; any
        ' failure shows a message and returns False.
        Call My.Computer.Network.UploadFile(strFile, strFTP, "YOUR_FTP_USER", "YOUR_FTP_PASSWORD")

        Return True

ErrHand_Fun_UploadFile:
        Call MessageBox.Show("ファイルのアップロードに失敗しました" & vbNewLine & vbNewLine & "インターネット接続を確認してください", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return False

    End Function

    'ライセンスキーの確認、7日を越えているならキーを聞く
    Public Function Fun_LicenseKeyCheck() As Boolean

        Dim key As Microsoft.Win32.RegistryKey      'レジストリキー
        Dim strKeyString As String

        'レジストリの値を読み込む
        key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\PA\Key")
        ' The stored value is named by strPgmID under a per-user key, which CreateSubKey also
        ' creates if absent; a missing value comes back as Nothing, which VB compares equal to "",
        ' so decryption returns "".
        strKeyString = Fun_EncryptDecrypt(DirectCast(key.GetValue(strPgmID), String), False)
        If strKeyString = "@Error" Then
            Call MessageBox.Show("ライセンス情報を取得できませんでした", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Call key.Close()
            Return False
        ElseIf Len(strKeyString) < 12 Then
            strKeyString = "0," & Today.ToString("yyyy/MM/dd")
            Call key.SetValue(strPgmID, Fun_EncryptDecrypt(strKeyString, True), Microsoft.Win32.RegistryValueKind.String)
        End If
        Call key.Close()
        key = Nothing

        'キーがロックされていれば7日過ぎていても通す
        Fun_LicenseKeyCheck = True
        ' A flag of "1" in the first character passes the check at once, with no trial date test
        ' and no dialog.
        If Left(strKeyString, 1) = "1" Then
            Exit Function
        End If

        '7日を超えているならキー入力画面を表示
        If DateAdd(DateInterval.Day, 7, CDate(Mid(strKeyString, 3, 10))) < Today Then
            Fun_LicenseKeyCheck = False
            If MessageBox.Show("このソフトの試用期間が終了しました" & vbNewLine & vbNewLine & "継続して使用する場合はライセンスを購入し認証を行ってください" & vbNewLine & "認証画面を表示しますか？", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                Dim f As New frmLicenseKey
                Call f.ShowDialog()
                ' After expiry the result becomes True again only if the license form closes with
                ' OK.
                If f.DialogResult = DialogResult.OK Then
                    Fun_LicenseKeyCheck = True
                End If
                Call f.Dispose()
                f = Nothing
            End If
        Else
            Fun_LicenseKeyCheck = True
            ' During the trial the result is True whatever the user answers; the default button is
            ' No.
            If MessageBox.Show("このソフトは " & DateAdd(DateInterval.Day, 7, CDate(Mid(strKeyString, 3, 10))).ToString("yyyy年M月d日") & " まで試用できます" & vbNewLine & vbNewLine & "ライセンスを購入済みの場合は認証を行ってください" & vbNewLine & "認証画面を表示しますか？", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim f As New frmLicenseKey
                Call f.ShowDialog()
                Call f.Dispose()
                f = Nothing
            End If
        End If

    End Function

    '更新プログラムの確認
    Public Function Fun_UpdateCheck(Fm As Form) As Boolean

        Dim strVerTmp As String()
        Dim strVer As String
        Dim strVerNew As String
        Dim strVerNow As String
        Dim strVerNext As String
        Dim strSoft As String()
        Dim uriSoft As Uri = Nothing

        On Error GoTo ErrHand_Fun_UpdateCheck

        '使用中であることを明示する
        Fm.Cursor = Cursors.WaitCursor
        ' The form is disabled behind a wait cursor; both exit paths below re-enable it and
        ' restore the cursor.
        Fm.Enabled = False

        'インターネットよりVer情報をダウンロードする
        If Fun_DownloadFile(strVerIniURL) = False Then
            GoTo Fun_UpdateCheck_Exit
        End If

        'バージョンチェック
        strVer = Fun_IniGet("Ver", My.Application.Info.Title, "", strPgmDir & strVerIniFile)
        strVerNext = Fun_IniGet("Next", My.Application.Info.Title, "", strPgmDir & strVerIniFile)
        If strVer = "" Then
            MessageBox.Show("バージョン情報が取得できませんでした", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GoTo Fun_UpdateCheck_Exit
        End If
        strVerTmp = Split(strVer, ".")
        ' Each part is zero-padded to four digits, so "1.12.3" becomes "000100120003" and a plain
        ' string comparison orders versions correctly.
        strVerNew = Val(strVerTmp(0)).ToString("0000") & Val(strVerTmp(1)).ToString("0000") & Val(strVerTmp(2)).ToString("0000")
        strVerNow = Left(Application.ProductVersion, InStrRev(Application.ProductVersion, ".") - 1)
        strVerTmp = Split(strVerNow, ".")
        If Val(strVerTmp(0)).ToString("0000") & Val(strVerTmp(1)).ToString("0000") & Val(strVerTmp(2)).ToString("0000") >= strVerNew Then
            MessageBox.Show("最新バージョンがインストールされています" & vbNewLine & "更新の必要はありません" & vbNewLine & vbNewLine & "バージョン: " & strVerNow, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf MessageBox.Show("最新バージョンが利用可能です (※追加料金はかかりません)" & vbNewLine & "ダウンロードサイトを開きますか？" & vbNewLine & vbNewLine & "バージョン: " & strVerNow & " → " & strVer, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
            Process.Start(strPgmURL)
        End If

        '  →次のソフトを表示
        If strVerNext <> "" Then
            'もし新しいソフトがあればリンクをクリックで開く
            strSoft = Split(strVerNext, ",")
            ' The Next value reads "description,URL"; "|" in the description becomes a line break
            ' in the message.
            If MessageBox.Show("このソフトのアップデート版が利用可能です" & vbNewLine & "(※別ソフトになりますので別途料金がかかります)" & vbNewLine & "ダウンロードサイトを開きますか？" & vbNewLine & vbNewLine & strSoft(0).Replace("|", vbNewLine), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                ' Only an absolute http or https address is opened; anything else is ignored
                ' without a message.
                If Uri.TryCreate(strSoft(1).Trim(), UriKind.Absolute, uriSoft) AndAlso (uriSoft.Scheme = Uri.UriSchemeHttps OrElse uriSoft.Scheme = Uri.UriSchemeHttp) Then
                    Process.Start(uriSoft.AbsoluteUri)
                End If
            End If
        End If

        'ダウンロードしたバージョン情報ファイルを削除
        Call IO.File.Delete(strPgmDir & strVerIniFile)

        '操作可能にする
        Fm.Enabled = True
        Fm.Cursor = Cursors.Default

        ' Only the full run returns True; the download failure, empty version and error paths fall
        ' through to the exit label and return False.
        Return True

ErrHand_Fun_UpdateCheck:
        ' The handler falls through into the exit block, so cleanup is the same after an error.
        Call Fun_ErrMsgLog("更新プログラム確認エラー", "")

Fun_UpdateCheck_Exit:

        'ダウンロードしたバージョン情報ファイルを削除
        Call IO.File.Delete(strPgmDir & strVerIniFile)

        '操作可能にする
        Fm.Enabled = True
        Fm.Cursor = Cursors.Default

    End Function

End Module
