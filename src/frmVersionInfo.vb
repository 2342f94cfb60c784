'------------------------------------------------------------------------------
'frmVersionInfo クラス
'バージョン情報を表示するフォーム
'
'MODIFICATION HISTORY:
'   2005/02/10(木) 作成
'------------------------------------------------------------------------------

Public Class frmVersionInfo

#Region " アプリケーションコード "
    Private Const MyMailAddress As String = "support@mailhost.example"
    Private Const MyHPUrl As String = "http://www.homepage.example/index.html"
#End Region

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub frmVersionInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The label shows the same constant that the click handler opens.
        Me.lnkHPUrl.Text = MyHPUrl

        ' Marks three characters starting at index 9 of the label text as a link carrying a mailto
        ' target, but the click handler ignores that link data and builds the address again.
        Me.lnkQuestion.Links.Add(9, 3, "mailto:" & MyMailAddress)

    End Sub

    Private Sub lnkHPUrl_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHPUrl.LinkClicked
        ' Process.Start hands the URL to the shell, which opens it in the default browser.
        System.Diagnostics.Process.Start(MyHPUrl)
    End Sub

    Private Sub lnkQuestion_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkQuestion.LinkClicked
        ' A mailto target opens the default mail client with this address filled in.
        System.Diagnostics.Process.Start("mailto:" & MyMailAddress)

    End Sub
End Class
