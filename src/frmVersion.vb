Imports Microsoft.Win32

Public Class frmVersion

    ' *--------------------------------------------------------------------------------------*
    ' | 機能      : フォーム読込処理                                                         |
    ' | 返し値    : なし                                                                     |
    ' | コメント1 : 各項目にデータをセットする                                               |
    ' *--------------------------------------------------------------------------------------*
    Private Sub frmVersion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim regKey As RegistryKey
        Dim strW As String
        Dim strD As String


        With Me

            .Text = My.Application.Info.Title & " について"

            ' The icon is taken from a control named picIcon plus the first two characters of
            ' strPgmID. Each program prefix therefore needs a matching PictureBox on this form, or
            ' the Image lookup fails.
            .picIcon.Image = CType(Me.Controls("picIcon" & Strings.Left(strPgmID, 2)), PictureBox).Image

            .lblTitle.Text = My.Application.Info.Title
            .lblVersion.Text = "Version " & Strings.Left(Application.ProductVersion, (InStrRev(Application.ProductVersion, ".")) - 1)
            .lblCopyright.Text = My.Application.Info.Copyright

            'ウェブサイトURL
            .llblWebURL.Text = strWebURL

            'レジストリからの読み込み 認証キー、キー設定年月日
            regKey = Registry.CurrentUser.CreateSubKey("Software\PA\Key")
            ' The decrypted value is read by position. The first character being 1 means licensed,
            ' characters 3 to 12 hold the trial start date, and the key starts at character 14.
            strW = Fun_EncryptDecrypt(DirectCast(regKey.GetValue(strPgmID), String), False)
            regKey.Close()

            If Strings.Left(strW, 1) = "1" Then
                .txtKey.Text = Mid(strW, 14)
                .lblLicenseMsg.Text = ""
                .btnLicenseKey.Enabled = False
            Else
                .txtKey.Text = ""
                strD = Mid(strW, 3, 10)
                ' The trial ends seven days after the stored date, shown in Japanese
                ' year-month-day form.
                .lblLicenseMsg.Text = "※試用期限 " & DateAdd(DateInterval.Day, 7, CDate(strD)).ToString("yyyy年M月d日")
                .btnLicenseKey.Enabled = True
            End If

        End With

    End Sub

    '//-- キー・ダウン処理 ------------------------------------------------------------------//
    Private Sub frmVersion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select

    End Sub

    '//-- Webサイトリンク -------------------------------------------------------------------//
    Private Sub llblWebURL_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblWebURL.LinkClicked
        Process.Start(strWebURL)
    End Sub

    '//-- DLサイトリンク --------------------------------------------------------------------//
    Private Sub llblPgmURL_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblPgmURL.LinkClicked
        Process.Start(strPgmURL)
    End Sub

    '//-- 認証画面 --------------------------------------------------------------------------//
    Private Sub btnLicenseKey_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLicenseKey.Click
        Dim dlgLicense As New frmLicenseKey

        dlgLicense.StartPosition = FormStartPosition.CenterParent
        dlgLicense.ShowDialog()

        If dlgLicense.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Rereads the registry so that a newly stored key replaces the trial message and
            ' disables the license button.
            frmVersion_Load(Me, New System.EventArgs)
        End If

        ' ShowDialog does not dispose the dialog on close, so it is released here.
        dlgLicense.Dispose()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub


End Class
