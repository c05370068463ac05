''' <summary>
''' Edits the program's shared settings: on load it copies the shared variables into the controls,
''' and the user edits them there, with each graph color held as a label's BackColor. OK copies
''' every control back into those variables and passes each value to Fun_IniSet under section
''' "Setting", then closes with DialogResult.OK. Cancel, or Escape through Cancel, closes without
''' touching the variables or calling Fun_IniSet.
''' </summary>
Public Class frmSetting
    Private Sub frmSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'コントロールの設定
        '-----------------------------------------------
        '使用時間表示形式
        Me.cmbTimeFormat.Items.Clear()
        Me.cmbTimeFormat.Items.Add("総時間　　例) 25:00")
        Me.cmbTimeFormat.Items.Add("日数+時間　　例) 1日 1:00")

        Me.ckAutoLogGet.Checked = blnAutoLogGet
        ' The index follows the order of the two items just added: 0 is total hours, 1 is days
        ' plus hours. A stored value above 1 or below -1 throws here.
        Me.cmbTimeFormat.SelectedIndex = intTimeFormat

        ' The CheckedChanged handlers that enable the related controls run only if this assignment
        ' changes Checked from its starting state.
        Me.ckGraphSelColor.Checked = blnGraphSelColor
        Me.lblGraphColorNor.BackColor = clrGraphColorNor
        ' Builds #RRGGBB from the components and drops alpha, then appends the name for named
        ' colors, so Color.Red shows "#FF0000 (Red)".
        Me.txtGraphColorNor.Text = "#" & clrGraphColorNor.R.ToString("X2") & clrGraphColorNor.G.ToString("X2") & clrGraphColorNor.B.ToString("X2") & CStr(IIf(clrGraphColorNor.IsNamedColor, " (" & clrGraphColorNor.Name & ")", ""))
        Me.lblGraphColorSel.BackColor = clrGraphColorSel
        Me.txtGraphColorSel.Text = "#" & clrGraphColorSel.R.ToString("X2") & clrGraphColorSel.G.ToString("X2") & clrGraphColorSel.B.ToString("X2") & CStr(IIf(clrGraphColorSel.IsNamedColor, " (" & clrGraphColorSel.Name & ")", ""))

        Me.ckPrintPCName.Checked = blnPrintPCName
        Me.txtPrintPCName.Text = strPrintPCName
        Me.ckPrintUserName.Checked = blnPrintUserName
        Me.txtPrintUserName.Text = strPrintUserName
        Me.txtPrintFreeInput.Text = strPrintFreeInput
    End Sub

    Private Sub frmSetting_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'キーダウン
        '-----------------------------------------------
        Select Case e.KeyCode
            Case Keys.Escape
                ' Routing Escape through the Cancel button means it takes the same no-save path as
                ' a click.
                btnCancel.PerformClick()
        End Select
    End Sub
    Private Sub ckGraphSelColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckGraphSelColor.CheckedChanged
        'グラフの色を選択時に変えるチェック
        '-----------------------------------------------
        Me.lblGraphColorSel_Title.Enabled = Me.ckGraphSelColor.Checked
        ' The selected-state color controls are usable only while the option is checked, but their
        ' color is still saved by OK either way.
        Me.lblGraphColorSel.Enabled = Me.ckGraphSelColor.Checked
        Me.txtGraphColorSel.Enabled = Me.ckGraphSelColor.Checked
        Me.btnGraphColorSel.Enabled = Me.ckGraphSelColor.Checked
    End Sub
    Private Sub btnGraphColorNor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraphColorNor.Click
        'グラフの色（通常）
        '-----------------------------------------------
        With Me.ColorDialog1
            ' Seeding the dialog with the label's color means a cancelled dialog leaves the
            ' pending color unchanged.
            .Color = Me.lblGraphColorNor.BackColor
            ' The same two fixed custom colors are set on every opening, so custom colors added in
            ' an earlier opening are not kept.
            .CustomColors = New Integer() {11829830, 6053069}

            'ダイアログ表示
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The label's BackColor is the pending value that btnOK_Click later reads and
                ' saves.
                Me.lblGraphColorNor.BackColor = .Color
                Me.txtGraphColorNor.Text = "#" & .Color.R.ToString("X2") & .Color.G.ToString("X2") & .Color.B.ToString("X2") & CStr(IIf(.Color.IsNamedColor, " (" & .Color.Name & ")", ""))
            End If
        End With
    End Sub
    Private Sub btnGraphColorSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraphColorSel.Click
        'グラフの色（選択時）
        '-----------------------------------------------
        With Me.ColorDialog1
            ' ColorDialog1 is shared with the normal-color button, so its Color is reset before
            ' each use.
            .Color = Me.lblGraphColorSel.BackColor
            .CustomColors = New Integer() {11829830, 6053069}

            'ダイアログ表示
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.lblGraphColorSel.BackColor = .Color
                Me.txtGraphColorSel.Text = "#" & .Color.R.ToString("X2") & .Color.G.ToString("X2") & .Color.B.ToString("X2") & CStr(IIf(.Color.IsNamedColor, " (" & .Color.Name & ")", ""))
            End If
        End With
    End Sub
    Private Sub ckPrintPCName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPrintPCName.CheckedChanged
        'PC名を印刷するチェック
        '-----------------------------------------------
        Me.txtPrintPCName.Enabled = Me.ckPrintPCName.Checked
    End Sub
    Private Sub ckPrintUserName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPrintUserName.CheckedChanged
        'ユーザー名を印刷するチェック
        '-----------------------------------------------
        Me.txtPrintUserName.Enabled = Me.ckPrintUserName.Checked
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '===============================================
        '各変数に設定
        '===============================================
        '全般
        blnAutoLogGet = Me.ckAutoLogGet.Checked
        ' Stores -1 if nothing is selected; the next load passes it back to SelectedIndex, which
        ' accepts -1.
        intTimeFormat = Me.cmbTimeFormat.SelectedIndex
        blnGraphSelColor = Me.ckGraphSelColor.Checked
        ' Colors come from the labels, so only choices made in the color dialog or loaded at
        ' startup are saved, never the text boxes.
        clrGraphColorNor = Me.lblGraphColorNor.BackColor
        clrGraphColorSel = Me.lblGraphColorSel.BackColor
        '印刷
        blnPrintPCName = Me.ckPrintPCName.Checked
        strPrintPCName = Me.txtPrintPCName.Text
        blnPrintUserName = Me.ckPrintUserName.Checked
        strPrintUserName = Me.txtPrintUserName.Text
        strPrintFreeInput = Me.txtPrintFreeInput.Text

        '===============================================
        'iniに書込み
        '===============================================
        Call Fun_IniSet("Setting", "AutoLogGet", CStr(IIf(blnAutoLogGet, "1", "0")), "")
        Call Fun_IniSet("Setting", "TimeFormat", CStr(intTimeFormat), "")
        Call Fun_IniSet("Setting", "GraphSelColor", CStr(IIf(blnGraphSelColor, "1", "0")), "")
        ' ToHtml yields a name for known colors (Color.Red gives "Red") and #RRGGBB otherwise,
        ' without alpha.
        Call Fun_IniSet("Setting", "GraphColorNor", System.Drawing.ColorTranslator.ToHtml(lblGraphColorNor.BackColor), "")
        Call Fun_IniSet("Setting", "GraphColorSel", System.Drawing.ColorTranslator.ToHtml(lblGraphColorSel.BackColor), "")
        Call Fun_IniSet("Setting", "PrintPCNameCk", CStr(IIf(blnPrintPCName, "1", "0")), "")
        Call Fun_IniSet("Setting", "PrintPCName", strPrintPCName, "")
        Call Fun_IniSet("Setting", "PrintUserNameCk", CStr(IIf(blnPrintUserName, "1", "0")), "")
        Call Fun_IniSet("Setting", "PrintUserName", strPrintUserName, "")
        Call Fun_IniSet("Setting", "PrintFreeInput", strPrintFreeInput, "")

        ' Setting DialogResult before closing lets a caller of ShowDialog tell a save from a
        ' cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without assigning the shared variables, so edits made in the form are discarded.
        Call Me.Close()
    End Sub

End Class
