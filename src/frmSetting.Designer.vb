<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetting
    Inherits System.Windows.Forms.Form

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmbTimeFormat = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblGraphColorSel_Title = New System.Windows.Forms.Label
        Me.ckGraphSelColor = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ckAutoLogGet = New System.Windows.Forms.CheckBox
        Me.txtGraphColorNor = New System.Windows.Forms.TextBox
        Me.btnGraphColorNor = New System.Windows.Forms.Button
        Me.txtGraphColorSel = New System.Windows.Forms.TextBox
        Me.lblGraphColorSel = New System.Windows.Forms.Label
        Me.lblGraphColorNor = New System.Windows.Forms.Label
        Me.btnGraphColorSel = New System.Windows.Forms.Button
        Me.ckPrintUserName = New System.Windows.Forms.CheckBox
        Me.txtPrintUserName = New System.Windows.Forms.TextBox
        Me.ckPrintPCName = New System.Windows.Forms.CheckBox
        Me.txtPrintPCName = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtPrintFreeInput = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbTimeFormat)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblGraphColorSel_Title)
        Me.GroupBox1.Controls.Add(Me.ckGraphSelColor)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ckAutoLogGet)
        Me.GroupBox1.Controls.Add(Me.txtGraphColorNor)
        Me.GroupBox1.Controls.Add(Me.btnGraphColorNor)
        Me.GroupBox1.Controls.Add(Me.txtGraphColorSel)
        Me.GroupBox1.Controls.Add(Me.lblGraphColorSel)
        Me.GroupBox1.Controls.Add(Me.lblGraphColorNor)
        Me.GroupBox1.Controls.Add(Me.btnGraphColorSel)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(385, 147)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "全般"
        '
        'cmbTimeFormat
        '
        Me.cmbTimeFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTimeFormat.FormattingEnabled = True
        Me.cmbTimeFormat.Location = New System.Drawing.Point(196, 40)
        Me.cmbTimeFormat.Name = "cmbTimeFormat"
        Me.cmbTimeFormat.Size = New System.Drawing.Size(180, 20)
        Me.cmbTimeFormat.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(171, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "使用時間表示形式(24時間以上):"
        '
        'lblGraphColorSel_Title
        '
        Me.lblGraphColorSel_Title.AutoSize = True
        Me.lblGraphColorSel_Title.Enabled = False
        Me.lblGraphColorSel_Title.Location = New System.Drawing.Point(4, 114)
        Me.lblGraphColorSel_Title.Name = "lblGraphColorSel_Title"
        Me.lblGraphColorSel_Title.Size = New System.Drawing.Size(98, 12)
        Me.lblGraphColorSel_Title.TabIndex = 8
        Me.lblGraphColorSel_Title.Text = "グラフの色(選択時):"
        '
        'ckGraphSelColor
        '
        Me.ckGraphSelColor.AutoSize = True
        Me.ckGraphSelColor.Location = New System.Drawing.Point(6, 66)
        Me.ckGraphSelColor.Name = "ckGraphSelColor"
        Me.ckGraphSelColor.Size = New System.Drawing.Size(205, 16)
        Me.ckGraphSelColor.TabIndex = 3
        Me.ckGraphSelColor.Text = "選択している日時のグラフの色を変える"
        Me.ckGraphSelColor.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "グラフの色:"
        '
        'ckAutoLogGet
        '
        Me.ckAutoLogGet.AutoSize = True
        Me.ckAutoLogGet.Location = New System.Drawing.Point(6, 18)
        Me.ckAutoLogGet.Name = "ckAutoLogGet"
        Me.ckAutoLogGet.Size = New System.Drawing.Size(209, 16)
        Me.ckAutoLogGet.TabIndex = 0
        Me.ckAutoLogGet.Text = "起動時にイベントログを自動で取得する"
        Me.ckAutoLogGet.UseVisualStyleBackColor = True
        '
        'txtGraphColorNor
        '
        Me.txtGraphColorNor.BackColor = System.Drawing.SystemColors.Window
        Me.txtGraphColorNor.Location = New System.Drawing.Point(196, 88)
        Me.txtGraphColorNor.Name = "txtGraphColorNor"
        Me.txtGraphColorNor.ReadOnly = True
        Me.txtGraphColorNor.Size = New System.Drawing.Size(131, 19)
        Me.txtGraphColorNor.TabIndex = 6
        '
        'btnGraphColorNor
        '
        Me.btnGraphColorNor.Location = New System.Drawing.Point(333, 87)
        Me.btnGraphColorNor.Name = "btnGraphColorNor"
        Me.btnGraphColorNor.Size = New System.Drawing.Size(43, 21)
        Me.btnGraphColorNor.TabIndex = 7
        Me.btnGraphColorNor.Text = "変更"
        Me.btnGraphColorNor.UseVisualStyleBackColor = True
        '
        'txtGraphColorSel
        '
        Me.txtGraphColorSel.BackColor = System.Drawing.SystemColors.Window
        Me.txtGraphColorSel.Enabled = False
        Me.txtGraphColorSel.Location = New System.Drawing.Point(196, 113)
        Me.txtGraphColorSel.Name = "txtGraphColorSel"
        Me.txtGraphColorSel.ReadOnly = True
        Me.txtGraphColorSel.Size = New System.Drawing.Size(131, 19)
        Me.txtGraphColorSel.TabIndex = 10
        '
        'lblGraphColorSel
        '
        Me.lblGraphColorSel.BackColor = System.Drawing.Color.White
        Me.lblGraphColorSel.Enabled = False
        Me.lblGraphColorSel.Location = New System.Drawing.Point(164, 114)
        Me.lblGraphColorSel.Name = "lblGraphColorSel"
        Me.lblGraphColorSel.Size = New System.Drawing.Size(26, 17)
        Me.lblGraphColorSel.TabIndex = 9
        '
        'lblGraphColorNor
        '
        Me.lblGraphColorNor.BackColor = System.Drawing.Color.White
        Me.lblGraphColorNor.Location = New System.Drawing.Point(164, 89)
        Me.lblGraphColorNor.Name = "lblGraphColorNor"
        Me.lblGraphColorNor.Size = New System.Drawing.Size(26, 17)
        Me.lblGraphColorNor.TabIndex = 5
        '
        'btnGraphColorSel
        '
        Me.btnGraphColorSel.Enabled = False
        Me.btnGraphColorSel.Location = New System.Drawing.Point(333, 112)
        Me.btnGraphColorSel.Name = "btnGraphColorSel"
        Me.btnGraphColorSel.Size = New System.Drawing.Size(43, 21)
        Me.btnGraphColorSel.TabIndex = 11
        Me.btnGraphColorSel.Text = "変更"
        Me.btnGraphColorSel.UseVisualStyleBackColor = True
        '
        'ckPrintUserName
        '
        Me.ckPrintUserName.AutoSize = True
        Me.ckPrintUserName.Location = New System.Drawing.Point(6, 43)
        Me.ckPrintUserName.Name = "ckPrintUserName"
        Me.ckPrintUserName.Size = New System.Drawing.Size(128, 16)
        Me.ckPrintUserName.TabIndex = 2
        Me.ckPrintUserName.Text = "ユーザー名を印刷する"
        Me.ckPrintUserName.UseVisualStyleBackColor = True
        '
        'txtPrintUserName
        '
        Me.txtPrintUserName.Enabled = False
        Me.txtPrintUserName.Location = New System.Drawing.Point(196, 41)
        Me.txtPrintUserName.MaxLength = 100
        Me.txtPrintUserName.Name = "txtPrintUserName"
        Me.txtPrintUserName.Size = New System.Drawing.Size(180, 19)
        Me.txtPrintUserName.TabIndex = 3
        '
        'ckPrintPCName
        '
        Me.ckPrintPCName.AutoSize = True
        Me.ckPrintPCName.Location = New System.Drawing.Point(6, 18)
        Me.ckPrintPCName.Name = "ckPrintPCName"
        Me.ckPrintPCName.Size = New System.Drawing.Size(103, 16)
        Me.ckPrintPCName.TabIndex = 0
        Me.ckPrintPCName.Text = "PC名を印刷する"
        Me.ckPrintPCName.UseVisualStyleBackColor = True
        '
        'txtPrintPCName
        '
        Me.txtPrintPCName.Enabled = False
        Me.txtPrintPCName.Location = New System.Drawing.Point(196, 16)
        Me.txtPrintPCName.MaxLength = 100
        Me.txtPrintPCName.Name = "txtPrintPCName"
        Me.txtPrintPCName.Size = New System.Drawing.Size(180, 19)
        Me.txtPrintPCName.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(207, 287)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 32)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(121, 287)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 32)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtPrintFreeInput)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.ckPrintUserName)
        Me.GroupBox2.Controls.Add(Me.txtPrintPCName)
        Me.GroupBox2.Controls.Add(Me.ckPrintPCName)
        Me.GroupBox2.Controls.Add(Me.txtPrintUserName)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 165)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(385, 116)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "印刷"
        '
        'txtPrintFreeInput
        '
        Me.txtPrintFreeInput.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtPrintFreeInput.Location = New System.Drawing.Point(6, 83)
        Me.txtPrintFreeInput.MaxLength = 100
        Me.txtPrintFreeInput.Name = "txtPrintFreeInput"
        Me.txtPrintFreeInput.Size = New System.Drawing.Size(370, 19)
        Me.txtPrintFreeInput.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "フリー入力:"
        '
        'frmSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 327)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetting"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "オプション"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ckAutoLogGet As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents btnGraphColorNor As System.Windows.Forms.Button
    Friend WithEvents lblGraphColorNor As System.Windows.Forms.Label
    Friend WithEvents txtGraphColorNor As System.Windows.Forms.TextBox
    Friend WithEvents txtGraphColorSel As System.Windows.Forms.TextBox
    Friend WithEvents lblGraphColorSel As System.Windows.Forms.Label
    Friend WithEvents btnGraphColorSel As System.Windows.Forms.Button
    Friend WithEvents txtPrintPCName As System.Windows.Forms.TextBox
    Friend WithEvents txtPrintUserName As System.Windows.Forms.TextBox
    Friend WithEvents ckPrintPCName As System.Windows.Forms.CheckBox
    Friend WithEvents ckPrintUserName As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblGraphColorSel_Title As System.Windows.Forms.Label
    Friend WithEvents ckGraphSelColor As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPrintFreeInput As System.Windows.Forms.TextBox
    Friend WithEvents cmbTimeFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
