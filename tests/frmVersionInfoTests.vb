''' <summary>
''' Shows the version form and checks that loading fills the homepage link and links only the "こちら"
''' span of the question label to a mailto address, and that OK disposes the form.
''' </summary>
Public Class frmVersionInfoTests

    <Fact>
    Public Sub LoadSetsTheLinksAndOKCloses()
        Dim form As New frmVersionInfo
        form.Show()
        Assert.Equal("http://www.homepage.example/index.html", form.lnkHPUrl.Text)
        Dim link As LinkLabel.Link = Assert.Single(form.lnkQuestion.Links.Cast(Of LinkLabel.Link)())
        Assert.Equal("こちら", form.lnkQuestion.Text.Substring(link.Start, link.Length))
        Assert.Equal("mailto:support@mailhost.example", link.LinkData)
        form.btnOK.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

End Class
