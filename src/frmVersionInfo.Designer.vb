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

#End Region

End Class
