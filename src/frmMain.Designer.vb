Partial Class frmMain
    Inherits System.Windows.Forms.Form

	'フォームは、コンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overloads Overrides Sub Dispose( _
		ByVal disposing As Boolean)

		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Friend WithEvents MainMenu As System.Windows.Forms.MainMenu
	Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
	Friend WithEvents mnuOpenFile As System.Windows.Forms.MenuItem
	Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
	Friend WithEvents mnuVersionInfo As System.Windows.Forms.MenuItem
	Friend WithEvents grpLblGroup As System.Windows.Forms.GroupBox
	Friend WithEvents lblTitle As System.Windows.Forms.Label
	Friend WithEvents grpFile1Group As System.Windows.Forms.GroupBox
	Friend WithEvents lblFile1DirLbl As System.Windows.Forms.Label
	Friend WithEvents lblFile1Dir As System.Windows.Forms.Label
	Friend WithEvents lblFile1Result As System.Windows.Forms.Label
	Friend WithEvents lblCompResult As System.Windows.Forms.Label
	Friend WithEvents grpFile2Group As System.Windows.Forms.GroupBox
	Friend WithEvents lblFile2DirLbl As System.Windows.Forms.Label
	Friend WithEvents lblFile2Dir As System.Windows.Forms.Label
	Friend WithEvents lblFile2Result As System.Windows.Forms.Label
	Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog

	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して修正できます。  
	'コード エディタを使って修正しないで下さい。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.MainMenu = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuOpenFile = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuVersionInfo = New System.Windows.Forms.MenuItem
        Me.grpLblGroup = New System.Windows.Forms.GroupBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.grpFile1Group = New System.Windows.Forms.GroupBox
        Me.lblFile1DirLbl = New System.Windows.Forms.Label
        Me.lblFile1Dir = New System.Windows.Forms.Label
        Me.lblFile1Result = New System.Windows.Forms.Label
        Me.lblCompResult = New System.Windows.Forms.Label
        Me.grpFile2Group = New System.Windows.Forms.GroupBox
        Me.lblFile2DirLbl = New System.Windows.Forms.Label
        Me.lblFile2Dir = New System.Windows.Forms.Label
        Me.lblFile2Result = New System.Windows.Forms.Label
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.grpLblGroup.SuspendLayout()
        Me.grpFile1Group.SuspendLayout()
        Me.grpFile2Group.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpenFile})
        Me.mnuFile.Text = "ファイル(&F)"
        '
        'mnuOpenFile
        '
        Me.mnuOpenFile.Index = 0
        Me.mnuOpenFile.Text = "開く(&O)"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 1
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuVersionInfo})
        Me.mnuHelp.Text = "ヘルプ(&H)"
        '
        'mnuVersionInfo
        '
        Me.mnuVersionInfo.Index = 0
        Me.mnuVersionInfo.Text = "バージョン情報(&A)"
        '
        'grpLblGroup
        '
        Me.grpLblGroup.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTitle})
        Me.grpLblGroup.Location = New System.Drawing.Point(-2, -4)
        Me.grpLblGroup.Name = "grpLblGroup"
        Me.grpLblGroup.Size = New System.Drawing.Size(394, 28)
        Me.grpLblGroup.TabIndex = 11
        Me.grpLblGroup.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(4, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(324, 12)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "MD5ハッシュ計算対象ファイルを画面にドラッグ&&ドロップしてください"
        '
        'grpFile1Group
        '
        Me.grpFile1Group.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblFile1DirLbl, Me.lblFile1Dir, Me.lblFile1Result})
        Me.grpFile1Group.Location = New System.Drawing.Point(-4, 16)
        Me.grpFile1Group.Name = "grpFile1Group"
        Me.grpFile1Group.Size = New System.Drawing.Size(396, 48)
        Me.grpFile1Group.TabIndex = 12
        Me.grpFile1Group.TabStop = False
        '
        'lblFile1DirLbl
        '
        Me.lblFile1DirLbl.Location = New System.Drawing.Point(8, 12)
        Me.lblFile1DirLbl.Name = "lblFile1DirLbl"
        Me.lblFile1DirLbl.Size = New System.Drawing.Size(32, 12)
        Me.lblFile1DirLbl.TabIndex = 11
        Me.lblFile1DirLbl.Text = "File1:"
        Me.lblFile1DirLbl.Visible = False
        '
        'lblFile1Dir
        '
        Me.lblFile1Dir.AutoSize = True
        Me.lblFile1Dir.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFile1Dir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFile1Dir.Location = New System.Drawing.Point(42, 12)
        Me.lblFile1Dir.Name = "lblFile1Dir"
        Me.lblFile1Dir.Size = New System.Drawing.Size(0, 12)
        Me.lblFile1Dir.TabIndex = 10
        '
        'lblFile1Result
        '
        Me.lblFile1Result.AutoSize = True
        Me.lblFile1Result.Location = New System.Drawing.Point(24, 28)
        Me.lblFile1Result.Name = "lblFile1Result"
        Me.lblFile1Result.Size = New System.Drawing.Size(0, 12)
        Me.lblFile1Result.TabIndex = 9
        '
        'lblCompResult
        '
        Me.lblCompResult.AutoSize = True
        Me.lblCompResult.Location = New System.Drawing.Point(4, 100)
        Me.lblCompResult.Name = "lblCompResult"
        Me.lblCompResult.Size = New System.Drawing.Size(0, 12)
        Me.lblCompResult.TabIndex = 5
        '
        'grpFile2Group
        '
        Me.grpFile2Group.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblFile2DirLbl, Me.lblFile2Dir, Me.lblFile2Result})
        Me.grpFile2Group.Location = New System.Drawing.Point(-4, 56)
        Me.grpFile2Group.Name = "grpFile2Group"
        Me.grpFile2Group.Size = New System.Drawing.Size(396, 48)
        Me.grpFile2Group.TabIndex = 13
        Me.grpFile2Group.TabStop = False
        '
        'lblFile2DirLbl
        '
        Me.lblFile2DirLbl.Location = New System.Drawing.Point(8, 12)
        Me.lblFile2DirLbl.Name = "lblFile2DirLbl"
        Me.lblFile2DirLbl.Size = New System.Drawing.Size(32, 12)
        Me.lblFile2DirLbl.TabIndex = 12
        Me.lblFile2DirLbl.Text = "File2:"
        Me.lblFile2DirLbl.Visible = False
        '
        'lblFile2Dir
        '
        Me.lblFile2Dir.AutoSize = True
        Me.lblFile2Dir.Location = New System.Drawing.Point(42, 12)
        Me.lblFile2Dir.Name = "lblFile2Dir"
        Me.lblFile2Dir.Size = New System.Drawing.Size(0, 12)
        Me.lblFile2Dir.TabIndex = 11
        '
        'lblFile2Result
        '
        Me.lblFile2Result.AutoSize = True
        Me.lblFile2Result.Location = New System.Drawing.Point(24, 28)
        Me.lblFile2Result.Name = "lblFile2Result"
        Me.lblFile2Result.Size = New System.Drawing.Size(0, 12)
        Me.lblFile2Result.TabIndex = 10
        '
        'frmMain
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(484, 129)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.grpLblGroup, Me.grpFile1Group, Me.lblCompResult, Me.grpFile2Group})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "YBMD5"
        Me.grpLblGroup.ResumeLayout(False)
        Me.grpFile1Group.ResumeLayout(False)
        Me.grpFile2Group.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
