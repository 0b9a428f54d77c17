Public Class TabFooterTests

    Public Shared Function OpenTab(ByRef kernel As CLMKernel, ByRef footer As OBJFooter) As TabFooter
        kernel = New CLMKernel("fr-FR")
        footer = New OBJFooter("Classic") With {.m_BackgroundColor1 = "#336699", .m_BackgroundColor2 = "#FFFFFF", .m_GradientStyle = 2, .m_Overlap = True}
        Dim tab As New TabFooter(footer, New CLMObject(kernel, "Footer1"))
        tab.Init()
        ' Shown, so that Visible tells whether the tab hides a control.
        Dim window As New Windows.Forms.Form
        window.Controls.Add(tab)
        window.Show()
        Return tab
    End Function

    <Fact>
    Public Sub OpeningTheTabShowsTheFooterAndWritesNothing()
        Dim kernel As CLMKernel = Nothing, footer As OBJFooter = Nothing
        Dim tab As TabFooter = OpenTab(kernel, footer)

        Assert.Equal({"fr", "FR"}, {tab.lang, tab.slang})
        Assert.Equal("#336699", tab.UcLibBackgroundColor1.Couleur)
        Assert.Equal("#FFFFFF", tab.UcLibBackgroundColor2.Couleur)
        Assert.True(tab.UcLibBackgroundColor2.Visible)
        Assert.Equal(2, tab.cbBodyGradientStyle.SelectedIndex)
        Assert.True(tab.chkOverlap.Checked)
        Assert.False(tab.UcManageNameAndAlt1.Enabled)
        Assert.Equal({"Footer1", "Classic"}, {tab.UcManageNameAndAlt1.txtName.Text, tab.UcManageNameAndAlt1.txtPreset.Text})
        Assert.Empty(kernel.Calls)
        Assert.Equal("#336699", footer.m_BackgroundColor1)

        footer.m_BackgroundColor1 = "#000000"
        tab.Init()
        Assert.Equal("#336699", tab.UcLibBackgroundColor1.Couleur)
    End Sub

End Class
