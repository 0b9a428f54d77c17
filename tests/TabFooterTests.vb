''' <summary>
''' Drives TabFooter as a user would, by setting its controls, then checks the OBJFooter fields and
''' the kernel calls that result. Each test gets a fresh footer (two hex colours, gradient style 2,
''' overlap on) and a tab already initialised and shown. Edits are expected as PushUndoModifyObject
''' then ReflectPropertyChange, and ReflectSizeChange appears only for overlap.
''' </summary>
Public Class TabFooterTests

    Private kernel As New CLMKernel("fr-FR")
    ''' <summary>
    ''' Style 2 is ReGenerate's second direction, to right.
    ''' </summary>
    Private footer As New OBJFooter("Classic") With {.m_BackgroundColor1 = "#336699", .m_BackgroundColor2 = "#FFFFFF", .m_GradientStyle = 2, .m_Overlap = True}
    Private tab As New TabFooter(footer, New CLMObject(kernel, "Footer1"))

    Public Sub New()
        tab.Init()
        ' Shown, so that Visible tells whether the tab hides a control.
        Dim window As New Windows.Forms.Form
        window.Controls.Add(tab)
        window.Show()
    End Sub

    <Fact>
    Public Sub OpeningTheTabShowsTheFooterAndWritesNothing()
        ' fr-FR splits at the hyphen into fr and FR.
        Assert.Equal({"fr", "FR"}, {tab.lang, tab.slang})
        Assert.Equal("#336699", tab.UcLibBackgroundColor1.Couleur)
        Assert.Equal("#FFFFFF", tab.UcLibBackgroundColor2.Couleur)
        Assert.True(tab.UcLibBackgroundColor2.Visible)
        Assert.Equal(2, tab.cbBodyGradientStyle.SelectedIndex)
        Assert.True(tab.chkOverlap.Checked)
        Assert.False(tab.UcManageNameAndAlt1.Enabled)
        Assert.Equal({"Footer1", "Classic"}, {tab.UcManageNameAndAlt1.txtName.Text, tab.UcManageNameAndAlt1.txtPreset.Text})
        ' Loading sets the pickers' text, which raises SettingChanged, yet no call may be recorded
        ' and the footer must stay unchanged.
        Assert.Empty(kernel.Calls)
        Assert.Equal("#336699", footer.m_BackgroundColor1)

        footer.m_BackgroundColor1 = "#000000"
        ' A second Init does not reload the footer, so the picker keeps the first colour.
        tab.Init()
        Assert.Equal("#336699", tab.UcLibBackgroundColor1.Couleur)
    End Sub

    <Fact>
    Public Sub ChangingAColourPushesUndoThenWritesTheFooterAndTellsTheKernel()
        tab.UcLibBackgroundColor1.Couleur = "#FF0000"
        tab.UcLibBackgroundColor2.Couleur = "GlobalColor4"

        Assert.Equal({"#FF0000", "GlobalColor4"}, {footer.m_BackgroundColor1, footer.m_BackgroundColor2})
        Assert.Equal({"PushUndoModifyObject Footer1", "ReflectPropertyChange Footer1", "PushUndoModifyObject Footer1", "ReflectPropertyChange Footer1"}, kernel.Calls)
    End Sub

    <Fact>
    Public Sub ChoosingAGradientStyleStoresItAndShowsColour2OnlyForAGradient()
        ' Index 0 is no gradient and hides colour 2. Index 4 stores style 4 (to left) and shows
        ' colour 2 again.
        tab.cbBodyGradientStyle.SelectedIndex = 0
        Assert.Equal(0, footer.m_GradientStyle)
        Assert.False(tab.UcLibBackgroundColor2.Visible)
        Assert.Equal({"PushUndoModifyObject Footer1", "ReflectPropertyChange Footer1"}, kernel.Calls)

        tab.cbBodyGradientStyle.SelectedIndex = 4
        Assert.Equal(4, footer.m_GradientStyle)
        Assert.True(tab.UcLibBackgroundColor2.Visible)
    End Sub

    <Fact>
    Public Sub TogglingOverlapRegeneratesTheFooterInThePageFlow()
        tab.chkOverlap.Checked = False

        Assert.False(footer.m_Overlap)
        Assert.Equal({"PushUndoModifyObject Footer1", "ReflectPropertyChange Footer1", "ReflectSizeChange Footer1"}, kernel.Calls)
        ' Traced through ReGenerate: style 2 picks directions(1), to right, with colour 1 then
        ' colour 2. Overlap off appends position: static.
        Assert.Equal("background: linear-gradient(to right, #336699, #FFFFFF); position: static;", footer.m_GeneratedStyle)
    End Sub

    <Fact>
    Public Sub ReGenerateWithoutGradientGivesTheFirstColourOverTheContent()
        Dim plain As New OBJFooter("Classic") With {.m_BackgroundColor1 = "#336699", .m_BackgroundColor2 = "#FFFFFF", .m_GradientStyle = 0, .m_Overlap = True}
        plain.ReGenerate()
        ' Style 0 uses only colour 1, and overlap on appends absolute positioning at the bottom.
        Assert.Equal("background-color: #336699; position: absolute; bottom: 0;", plain.m_GeneratedStyle)
    End Sub

    <Fact>
    Public Sub ResetShowsAndEditsTheOtherFooterThroughTheSameKernel()
        Dim other As New OBJFooter("Wide") With {.m_BackgroundColor1 = "#00FF00", .m_GradientStyle = 0}
        ' The new object has its own kernel, yet the later edit is recorded on the test's kernel,
        ' so Reset keeps the kernel the tab already had.
        tab.Reset(other, New CLMObject(New CLMKernel("en-US"), "Footer2"))

        Assert.Equal("#00FF00", tab.UcLibBackgroundColor1.Couleur)
        Assert.False(tab.UcLibBackgroundColor2.Visible)
        Assert.Equal("Footer2", tab.UcManageNameAndAlt1.txtName.Text)
        Assert.Empty(kernel.Calls)

        tab.UcLibBackgroundColor1.Couleur = "#0000FF"
        ' Only the new footer changes.
        Assert.Equal({"#0000FF", "#336699"}, {other.m_BackgroundColor1, footer.m_BackgroundColor1})
        Assert.Equal({"PushUndoModifyObject Footer2", "ReflectPropertyChange Footer2"}, kernel.Calls)
    End Sub

End Class
