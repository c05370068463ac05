<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVersion
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVersion))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.llblPgmURL = New System.Windows.Forms.LinkLabel
        Me.llblWebURL = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.picIcon = New System.Windows.Forms.PictureBox
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.picIcon01 = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnLicenseKey = New System.Windows.Forms.Button
        Me.lblLicenseMsg = New System.Windows.Forms.Label
        Me.txtKey = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIcon01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.llblPgmURL)
        Me.GroupBox1.Controls.Add(Me.llblWebURL)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.picIcon)
        Me.GroupBox1.Controls.Add(Me.lblCopyright)
        Me.GroupBox1.Controls.Add(Me.lblTitle)
        Me.GroupBox1.Controls.Add(Me.lblVersion)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(244, 121)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "バージョン情報"
        '
        'llblPgmURL
        '
        Me.llblPgmURL.ActiveLinkColor = System.Drawing.Color.Purple
        Me.llblPgmURL.AutoSize = True
        Me.llblPgmURL.LinkColor = System.Drawing.Color.Navy
        Me.llblPgmURL.Location = New System.Drawing.Point(66, 98)
        Me.llblPgmURL.Name = "llblPgmURL"
        Me.llblPgmURL.Size = New System.Drawing.Size(166, 12)
        Me.llblPgmURL.TabIndex = 6
        Me.llblPgmURL.TabStop = True
        Me.llblPgmURL.Text = "https://www.vector.co.jp/soft/..."
        Me.llblPgmURL.VisitedLinkColor = System.Drawing.Color.Purple
        '
        'llblWebURL
        '
        Me.llblWebURL.ActiveLinkColor = System.Drawing.Color.Purple
        Me.llblWebURL.AutoSize = True
        Me.llblWebURL.LinkColor = System.Drawing.Color.Navy
        Me.llblWebURL.Location = New System.Drawing.Point(66, 79)
        Me.llblWebURL.Name = "llblWebURL"
        Me.llblWebURL.Size = New System.Drawing.Size(63, 12)
        Me.llblWebURL.TabIndex = 4
        Me.llblWebURL.TabStop = True
        Me.llblWebURL.Text = "llblWebURL"
        Me.llblWebURL.VisitedLinkColor = System.Drawing.Color.Purple
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 19)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "DLサイト"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 19)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Webサイト"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picIcon
        '
        Me.picIcon.Location = New System.Drawing.Point(12, 19)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(48, 48)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picIcon.TabIndex = 4
        Me.picIcon.TabStop = False
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Location = New System.Drawing.Point(66, 59)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(66, 12)
        Me.lblCopyright.TabIndex = 2
        Me.lblCopyright.Text = "lblCopyright"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(66, 17)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(70, 19)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "lblTitle"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(66, 41)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(56, 12)
        Me.lblVersion.TabIndex = 1
        Me.lblVersion.Text = "lblVersion"
        '
        'picIcon01
        '
        Me.picIcon01.Image = CType(resources.GetObject("picIcon01.Image"), System.Drawing.Image)
        Me.picIcon01.Location = New System.Drawing.Point(12, 221)
        Me.picIcon01.Name = "picIcon01"
        Me.picIcon01.Size = New System.Drawing.Size(48, 48)
        Me.picIcon01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picIcon01.TabIndex = 5
        Me.picIcon01.TabStop = False
        Me.picIcon01.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnLicenseKey)
        Me.GroupBox2.Controls.Add(Me.lblLicenseMsg)
        Me.GroupBox2.Controls.Add(Me.txtKey)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 139)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(244, 72)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ライセンス情報"
        '
        'btnLicenseKey
        '
        Me.btnLicenseKey.Location = New System.Drawing.Point(164, 40)
        Me.btnLicenseKey.Name = "btnLicenseKey"
        Me.btnLicenseKey.Size = New System.Drawing.Size(68, 22)
        Me.btnLicenseKey.TabIndex = 3
        Me.btnLicenseKey.Text = "認証画面"
        Me.btnLicenseKey.UseVisualStyleBackColor = True
        '
        'lblLicenseMsg
        '
        Me.lblLicenseMsg.ForeColor = System.Drawing.Color.Red
        Me.lblLicenseMsg.Location = New System.Drawing.Point(3, 40)
        Me.lblLicenseMsg.Name = "lblLicenseMsg"
        Me.lblLicenseMsg.Size = New System.Drawing.Size(160, 22)
        Me.lblLicenseMsg.TabIndex = 2
        Me.lblLicenseMsg.Text = "※試用期限 0000年00月00日"
        Me.lblLicenseMsg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKey
        '
        Me.txtKey.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKey.Location = New System.Drawing.Point(69, 12)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.ReadOnly = True
        Me.txtKey.Size = New System.Drawing.Size(164, 22)
        Me.txtKey.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 19)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "認証キー"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(94, 217)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 32)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmVersion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(268, 257)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.picIcon01)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVersion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " について"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIcon01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
    Friend WithEvents picIcon01 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnLicenseKey As System.Windows.Forms.Button
    Friend WithEvents llblWebURL As System.Windows.Forms.LinkLabel
    Friend WithEvents llblPgmURL As System.Windows.Forms.LinkLabel
    Friend WithEvents lblLicenseMsg As System.Windows.Forms.Label
End Class
