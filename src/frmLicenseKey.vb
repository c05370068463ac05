Imports System.IO
Imports System.Text
Imports Microsoft.Win32

''' <summary>
''' Activates a license key typed into the form, either offline as a time-limited demo key beginning
''' with "L" or online against a shared encrypted key list. The OK button checks the key length and
''' asks for confirmation, then runs the activation routine and closes with an OK dialog result only
''' on success. The online path downloads a status ini file and a key data file, and uploads them
''' back through FTP settings held in shared module-level variables. Either successful path records
''' an encrypted "1,date,key" value in the current user's registry under the program ID.
''' </summary>
Public Class frmLicenseKey
    Private Sub frmLicenseKey_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        llblKeyURL.TabStop = False              '[購入はこちら]リンクからのTabストップを無効
    End Sub

    Private Sub frmLicenseKey_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                btnCancel.PerformClick()        'CANCELボタンPerform
        End Select

        If e.KeyCode = Keys.Enter Then
            Call Sub_SelectNextControl(Me, e)   'Enterキーをタブキーに置き換え
        End If
    End Sub

    Private Sub frmLicenseKey_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Only the key box gets the key filter; keystrokes in any other active control pass
        ' through unchanged.
        Dim strControlName As String : strControlName = Me.ActiveControl.Name

        Select Case strControlName
            Case "txtKey"
                '数字の他はl,L,-,Bs,Ctrl+Vを入力可能
                If Not IsNumeric(e.KeyChar) And e.KeyChar <> "l" And e.KeyChar <> "L" And e.KeyChar <> ControlChars.Back And e.KeyChar <> "-" And e.KeyChar <> ChrW(22) Then
                    e.Handled = True            '入力チェック対象キー以外のキー入力を無効
                End If
        End Select
    End Sub

    Private Sub llblKeyURL_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llblKeyURL.LinkClicked
        Diagnostics.Process.Start(strPgmURL)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Length is the only format check here; a demo key of "L", 15 digits and three hyphens is
        ' exactly 19 characters.
        If Len(txtKey.Text) = 19 Then
            If MessageBox.Show("ライセンス認証を開始します", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
            If Fun_LicenseActivation() Then
                ' Setting OK lets the code that opened this dialog tell a successful activation
                ' from a cancel or a plain close.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else
            MessageBox.Show("ライセンスキーを正しく入力してください", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtKey.Focus() : txtKey.SelectAll()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Function Fun_LicenseActivation() As Boolean
        Dim strArrayKey(14) As String
        Dim strArrayIni() As String
        Dim strDate, strKey As String
        Dim dateNow As DateTime
        Dim intCnt As Integer
        Dim boolAuth As Boolean = False

        ' Any runtime error jumps to the log step, which falls through to the cleanup that deletes
        ' the local work files and returns False.
        On Error GoTo ErrExit

        Cursor = Cursors.WaitCursor
        ' The form stays disabled during the network work so the buttons cannot start a second
        ' activation; both exit paths enable it again.
        Enabled = False
        dateNow = Now

        'Keyファイルの取得
        If Strings.Left(txtKey.Text, 1) = "L" Then
            'デモ期間ライセンス（先頭が"L"）の確認
            strDate = Mid(txtKey.Text, 2).Replace("-", "")

            '文字列の各要素を配列に格納
            For i As Integer = 0 To UBound(strArrayKey)
                ' Mid returns an empty string past the end of the text, so a short key leaves
                ' empty elements that sort first and cannot match.
                strArrayKey(i) = Mid(strDate, (i + 1), 1)
            Next
            'ソート
            Array.Sort(strArrayKey)
            strDate = String.Join("", strArrayKey)

            '日付キーの作成
            For intCnt = 0 To 9
                ' The expected set is the ten digits 0 to 9 plus the five characters at positions
                ' 2 to 6 of the current year-month, which are three year digits and two month
                ' digits.
                strArrayKey(intCnt) = intCnt.ToString
            Next
            For intCnt = 2 To 6
                strArrayKey(intCnt + 8) = Mid(dateNow.ToString("yyyyMM"), intCnt, 1)
            Next
            'ソート
            Array.Sort(strArrayKey)
            strKey = String.Join("", strArrayKey)

            'デモライセンスキーの確認
            If strDate = strKey Then
                boolAuth = True

                'デモライセンスキーをレジストリ登録
                With Registry.CurrentUser.CreateSubKey("Software\PA\Key")
                    .SetValue(strPgmID, Fun_EncryptDecrypt("1," & dateNow.ToString("yyyy/MM/dd") & "," & txtKey.Text, True), RegistryValueKind.String)
                    .Close()
                End With
            End If
        Else
            '【認証用iniファイルDownload】
            If Fun_DownloadFile(strKeyIniURL) = False Then GoTo FileDelete
            '認証データ処理中の場合は終了
            If Fun_IniGet("Main", "Status", "", strPgmDir & strKeyIniFile) <> "0" Then
                MessageBox.Show("ただいまメンテナンス中です" & vbCrLf & "しばらくしてから再度認証を行ってください", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                GoTo FileDelete
            End If

            '【認証用iniファイルUpload】
            Fun_IniSet("Main", "Status", "1", strPgmDir & strKeyIniFile)
            If Fun_UploadFile(strKeyIniFTP) = False Then GoTo FileDelete

            '【認証用データファイルDownload】
            '最新の認証用データファイルを取得
            If Fun_DownloadFile(strKeyEncURL) = False Then GoTo FileDelete

            '暗号化したライセンスキーを読み込む
            strArrayIni = File.ReadAllLines(strPgmDir & strKeyEncFile, Encoding.Default)

            ' Each line is one encrypted record, and the scan stops at the first matching unused
            ' key.
            For intCnt = 0 To UBound(strArrayIni)
                '複号化
                strKey = Fun_EncryptDecrypt(strArrayIni(intCnt), False)
                If strKey = "@Error" Then
                    MessageBox.Show("認証データを複号化できませんでした", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit For
                End If

                '複号化データの区切り
                strArrayKey = Split(strKey, ",")

                'Statusチェック
                Select Case strArrayKey(3)
                    ' Status "2" ends the scan, so no record after it is checked.
                    Case "2"
                        Exit For                '試行を終了
                    Case "0"                    '0:認証未記録
                        If Strings.Left(strArrayKey(1), 5) = strPgmID Then   'プログラムID
                            If strArrayKey(2) = txtKey.Text Then    '入力したキー
                                boolAuth = True                     'ライセンス認証True

                                '該当行更新
                                strArrayKey(3) = "1"                                '認証
                                strArrayKey(4) = dateNow.ToString("yyyy/MM/dd HH:mm:ss")   '使用日時
                                ' The record is rebuilt with status "1" and the current time, then
                                ' encrypted again in place, so that key cannot be activated a
                                ' second time.
                                strArrayIni(intCnt) = Fun_EncryptDecrypt(String.Join(",", strArrayKey), True)   'ライセンスキーを再組み立てしてデータ更新

                                'ライセンスキーファイルの更新
                                File.Delete(strPgmDir & strKeyEncFile)
                                ' The whole file is rewritten with the updated line and then
                                ' uploaded, which replaces the shared copy.
                                File.WriteAllLines(strPgmDir & strKeyEncFile, strArrayIni, Encoding.Default)

                                '認証ファイルUpload
                                If Fun_UploadFile(strKeyEncFTP) = False Then GoTo FileDelete

                                'レジストリ登録
                                With Registry.CurrentUser.CreateSubKey("Software\PA\Key")
                                    .SetValue(strPgmID, Fun_EncryptDecrypt("1," & dateNow.ToString("yyyy/MM/dd") & "," & txtKey.Text, True), RegistryValueKind.String)
                                    .Close()
                                End With
                                Exit For
                            End If
                        End If
                End Select
            Next

            '【認証用iniファイルUpload】
            Fun_IniSet("Main", "Status", "0", strPgmDir & strKeyIniFile)
            If Fun_UploadFile(strKeyIniFTP) = False Then GoTo FileDelete

            File.Delete(strPgmDir & strKeyIniFile)
            File.Delete(strPgmDir & strKeyEncFile)
        End If

        Enabled = True : Cursor = Cursors.Default
        If boolAuth = True Then
            MessageBox.Show("ライセンス認証が完了しました", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        Else
            MessageBox.Show("認証できませんでした" & vbCrLf & "ライセンスキーを確認してください", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtKey.Focus() : txtKey.SelectAll()
            Return False
        End If

ErrExit:
        Call Fun_ErrMsgLog("ライセンス認証エラー", "")
' Reached after a failed transfer, the maintenance message or an error; the local ini and data
' copies are removed and the method reports failure without the result messages.
FileDelete:
        File.Delete(strPgmDir & strKeyIniFile)
        File.Delete(strPgmDir & strKeyEncFile)

        Enabled = True : Cursor = Cursors.Default
        Return False
    End Function

End Class
