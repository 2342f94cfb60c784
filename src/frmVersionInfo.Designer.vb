Partial Class frmVersionInfo
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'この手順は Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblAppTitle As System.Windows.Forms.Label
    Friend WithEvents lblHPInfo As System.Windows.Forms.Label
    Friend WithEvents lnkHPUrl As System.Windows.Forms.LinkLabel
    Friend WithEvents PicIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lnkQuestion As System.Windows.Forms.LinkLabel
    Friend WithEvents lblLicense As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblAppTitle = New System.Windows.Forms.Label
        Me.lblHPInfo = New System.Windows.Forms.Label
        Me.lnkHPUrl = New System.Windows.Forms.LinkLabel
        Me.PicIcon = New System.Windows.Forms.PictureBox
        Me.lnkQuestion = New System.Windows.Forms.LinkLabel
        Me.lblLicense = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'PicIcon
        '
        Me.PicIcon.Location = New System.Drawing.Point(12, 12)
        Me.PicIcon.Name = "PicIcon"
        Me.PicIcon.Size = New System.Drawing.Size(32, 32)
        Me.PicIcon.TabIndex = 0
        Me.PicIcon.TabStop = False
        '
        'lblAppTitle
        '
        Me.lblAppTitle.Location = New System.Drawing.Point(56, 12)
        Me.lblAppTitle.Name = "lblAppTitle"
        Me.lblAppTitle.Size = New System.Drawing.Size(240, 16)
        Me.lblAppTitle.TabIndex = 1
        Me.lblAppTitle.Text = "YBMD5"
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(56, 32)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(240, 16)
        Me.lblVersion.TabIndex = 2
        Me.lblVersion.Text = "バージョン 1.0.0"
        '
        'lblCopyright
        '
        Me.lblCopyright.Location = New System.Drawing.Point(56, 52)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(240, 16)
        Me.lblCopyright.TabIndex = 3
        Me.lblCopyright.Text = "Copyright (C) 2005 pelvavex.net"
        '
        'lblLicense
        '
        Me.lblLicense.Location = New System.Drawing.Point(56, 72)
        Me.lblLicense.Name = "lblLicense"
        Me.lblLicense.Size = New System.Drawing.Size(240, 16)
        Me.lblLicense.TabIndex = 4
        Me.lblLicense.Text = "このソフトウェアは無料でお使いいただけます。"
        '
        'lblHPInfo
        '
        Me.lblHPInfo.Location = New System.Drawing.Point(12, 100)
        Me.lblHPInfo.Name = "lblHPInfo"
        Me.lblHPInfo.Size = New System.Drawing.Size(80, 16)
        Me.lblHPInfo.TabIndex = 5
        Me.lblHPInfo.Text = "ホームページ:"
        '
        'lnkHPUrl
        '
        Me.lnkHPUrl.Location = New System.Drawing.Point(92, 100)
        Me.lnkHPUrl.Name = "lnkHPUrl"
        Me.lnkHPUrl.Size = New System.Drawing.Size(260, 16)
        Me.lnkHPUrl.TabIndex = 6
        Me.lnkHPUrl.TabStop = True
        Me.lnkHPUrl.Text = "URL"
        '
        'lnkQuestion
        '
        Me.lnkQuestion.LinkArea = New System.Windows.Forms.LinkArea(0, 0)
        Me.lnkQuestion.Location = New System.Drawing.Point(12, 124)
        Me.lnkQuestion.Name = "lnkQuestion"
        Me.lnkQuestion.Size = New System.Drawing.Size(340, 16)
        Me.lnkQuestion.TabIndex = 7
        Me.lnkQuestion.Text = "ご質問・ご要望は、こちらまでお寄せください。"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(277, 150)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        '
        'frmVersionInfo
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(364, 185)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PicIcon, Me.lblAppTitle, Me.lblVersion, Me.lblCopyright, Me.lblLicense, Me.lblHPInfo, Me.lnkHPUrl, Me.lnkQuestion, Me.btnOK})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVersionInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バージョン情報"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
