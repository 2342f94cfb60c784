' A Windows Forms window that computes the MD5 of one file at a time and compares it with the
' previous file's result. A file can come from the first command-line argument, a drag-and-drop or
' the Open dialog, and every one of these paths ends in calcMD5. m_File1 holds the newest
' successful file and m_File2 the one before it. The Resize handler reads m_File2 to choose
' between a one-row and a two-row height. After each calculation the form widens to fit its
' longest label.
Option Explicit On
Option Strict On

Imports System.IO

Public Class frmMain

	Public Sub New()
		MyBase.New()

		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()

		'InitializeComponent() の呼び出しの後で何らかの初期化を追加
		Width = lblTitle.Width + 5
		grpLblGroup.Width = Width
		grpFile1Group.Width = Width
		grpFile2Group.Width = Width

		Try
			' Element 0 is the program's own path, so index 1 is the first argument; any later
			' arguments are ignored.
			If Environment.GetCommandLineArgs.Length > 1 Then
				If (File.GetAttributes(Environment.GetCommandLineArgs(1)) And _
					FileAttributes.Directory) = FileAttributes.Directory Then
					MessageBox.Show("フォルダは計算対象外です。", "YBMD5")
				Else
					calcMD5(Environment.GetCommandLineArgs(1))
				End If
			End If
		Catch
			' GetAttributes throws for a path that does not exist, so such a path ends up here.
			MessageBox.Show("正しいファイルを指定してください。", "YBMD5")
		End Try
	End Sub

	'
	'MD5計算.
	'
	'入力情報：
	'MD5計算対象ファイル
	'（フォルダやサブフォルダは不可）
	'
	Const FirstCalFormHeight As Integer = 124
	''' <summary>
	''' Each height goes with a label top. The First pair lays out one result row, and the Second
	''' pair lays out two rows, which places the comparison line under the older result.
	''' </summary>
	Const FirstCalCompResultTop As Integer = 66
	Const SecondCalFormHeight As Integer = 165
	Const SecondCalCompResultTop As Integer = 107

	Private m_File1 As TargetFile
	Private m_File2 As TargetFile

	''' <summary>
	''' The height is reset on every resize, so the user can only change the width. The group boxes
	''' follow that width.
	''' </summary>
	Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
		If m_File2 Is Nothing Then
			Height = FirstCalFormHeight
		Else
			Height = SecondCalFormHeight
		End If

		grpLblGroup.Width = Width
		grpFile1Group.Width = Width
		grpFile2Group.Width = Width
	End Sub

	'画面にファイルがドロップされたとき
	Private Sub frmMain_DragDrop( _
		ByVal sender As Object, _
		ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop

		Try
			'ファイルがドロップされたものかどうか
			'True（一部＋複数）かFalse（完全一致＋単一）か
			'と指定できるらしい
			If e.Data.GetDataPresent( _
				DataFormats.FileDrop, False) Then

				'フォルダは計算対象外とする
				If (File.GetAttributes( _
					CType(e.Data.GetData( _
					DataFormats.FileDrop), String())(0)) And _
					FileAttributes.Directory) = FileAttributes.Directory Then
					' Only the first dropped path is used, even when several items are dropped.
					MessageBox.Show("フォルダは計算対象外です。", "YBMD5")
				Else
					Call calcMD5( _
						CType(e.Data.GetData( _
						DataFormats.FileDrop), String())(0))
				End If
			End If
		Finally
			' Runs on success, failure and non-file drops alike, bringing this window to the front
			' after a drop from another window.
			Activate()
		End Try
	End Sub

	'ファイルがドラッグされたとき
	Private Sub frmMain_DragEnter( _
		ByVal sender As System.Object, _
		ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter

		' Accepts any data type here; DragDrop filters out anything that is not a file drop.
		e.Effect = e.AllowedEffect
	End Sub

	'ファイルを開く
	Private Sub mnuOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenFile.Click
		With OpenFileDialog
			'存在するファイルのみを指定するように設定
			.CheckFileExists = True
			'存在するパスのみを指定するように設定
			.CheckPathExists = True
			'リンクをたどらないようにする
			.DereferenceLinks = False
			'[ファイルの種類]内の選択肢の設定（必須）
			.Filter = "すべてのファイル(*.*)|*.*"
			'複数のファイルを選択するのを許可しない
			.Multiselect = False
			'上部に表示するタイトルの設定
			.Title = "YBMD5"
		End With

		If OpenFileDialog.ShowDialog() = DialogResult.OK Then
			' 開くファイルを選択
			Call calcMD5(OpenFileDialog.FileName)
		End If
	End Sub

	Private Sub calcMD5(ByVal inTgtFilePath As String)
		Dim mytgtfile As TargetFile
		Dim myWidth As Integer

		Try
			mytgtfile = New TargetFile(inTgtFilePath)

			lblFile1DirLbl.Visible = True

			' The newest row moves down to the second row before the new file fills the first, so
			' the screen always shows the latest two files.
			lblFile2Dir.Text = lblFile1Dir.Text
			lblFile1Dir.Text = ""

			lblFile2Result.Text = lblFile1Result.Text
			lblFile1Result.Text = ""

			' m_File1 is Nothing before the first file and after a failed one, so in those cases
			' no comparison row is shown.
			If Not m_File1 Is Nothing Then
				m_File2 = m_File1
				Height = SecondCalFormHeight
				lblCompResult.Top = SecondCalCompResultTop
			Else
				m_File2 = Nothing
				Height = 122
				lblCompResult.Top = FirstCalCompResultTop
			End If

			lblCompResult.ForeColor = Color.Black
			lblCompResult.Font = New Font(Font, FontStyle.Regular)
			lblCompResult.Text = "MD5計算中"
			If StrComp(lblFile2Dir.Text, "") <> 0 Then lblFile2DirLbl.Visible = True

			lblFile1Dir.Text = mytgtfile.FileDir
			' Repaints now so the "calculating" text and the directory appear before MD5 is read,
			' which may take time on a large file.
			Application.DoEvents()

			lblFile1Result.Text = "MD5(" & mytgtfile.FileName & ") = " & mytgtfile.MD5

			' Set only after the hash line is built. An exception before here clears m_File1 in the
			' Catch, so the next file starts without a comparison, as the first file does.
			m_File1 = mytgtfile

			If Not m_File2 Is Nothing Then
				' StrComp returns 0 only for identical text, so two hashes match only when their
				' strings are equal.
				If StrComp(m_File1.MD5, m_File2.MD5) = 0 Then
					lblCompResult.ForeColor = Color.Blue
					lblCompResult.Font = New Font(Font, FontStyle.Regular)
					lblCompResult.Text = "一致しました"
				Else
					lblCompResult.ForeColor = Color.Red
					lblCompResult.Font = New Font(Font, FontStyle.Bold)
					lblCompResult.Text = "一致しません"
				End If
			Else
				lblCompResult.Text = ""
			End If

		Catch ex As Exception
			lblCompResult.ForeColor = Color.Red
			lblCompResult.Font = New Font(Font, FontStyle.Bold)
			lblCompResult.Text = ex.Message
			m_File1 = Nothing
			' MD5算出に失敗しました。といったエラー処理
		Finally
			mytgtfile = Nothing

			' Worked example: title 300 wide, lblFile1Result left 10 and width 400 giving 410,
			' other labels smaller, so Width becomes 415.
			myWidth = lblTitle.Width
			If (lblFile1Dir.Width + lblFile1Dir.Left) > myWidth Then
				myWidth = lblFile1Dir.Width + lblFile1Dir.Left
			End If
			If (lblFile1Result.Width + lblFile1Result.Left) > myWidth Then
				myWidth = lblFile1Result.Width + lblFile1Result.Left
			End If
			If (lblFile2Dir.Width + lblFile2Dir.Left) > myWidth Then
				myWidth = lblFile2Dir.Width + lblFile2Dir.Left
			End If
			If (lblFile2Result.Width + lblFile2Result.Left) > myWidth Then
				myWidth = lblFile2Result.Width + lblFile2Result.Left
			End If
			If (lblCompResult.Width + lblCompResult.Left) > myWidth Then
				myWidth = lblCompResult.Width + lblCompResult.Left
			End If

			Width = myWidth + 5
		End Try
	End Sub

	Private Sub mnuVersionInfo_Click( _
		ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVersionInfo.Click

		Using tgtForm As New frmVersionInfo
			AddOwnedForm(tgtForm)
			tgtForm.ShowDialog()
		End Using
	End Sub

    ''' <summary>
    ''' The text is trimmed before copying, unlike the second row's handler below.
    ''' </summary>
    Private Sub lblFile1Result_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFile1Result.DoubleClick
        Clipboard.SetDataObject(lblFile1Result.Text.Trim)
    End Sub

    Private Sub lblFile2Result_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFile2Result.DoubleClick
        Clipboard.SetDataObject(lblFile2Result.Text)
    End Sub

End Class
