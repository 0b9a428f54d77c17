''' <summary>
''' Checks FooterPropertyClass the way a PropertyGrid uses it, finding and setting properties
''' through TypeDescriptor, while the stub kernel's Calls list shows what reached the host and in
''' what order. xUnit builds a new instance for each test, so each test starts with a fresh object
''' and an empty Calls list.
''' </summary>
Public Class FooterPropertyClassTests

    Private kernel As New CLMKernel("en-US")
    Private obj As New CLMObject(kernel, "Footer1")
    Private sheet As New FooterPropertyClass(obj, New OBJFooter("Classic"))

    ' The properties as a PropertyGrid lists them.
    Private Function Shown() As PropertyDescriptorCollection
        ' Properties marked Browsable(False) drop out here, and the last test relies on that.
        Return TypeDescriptor.GetProperties(sheet, {BrowsableAttribute.Yes})
    End Function

    <Fact>
    Public Sub AutoHeightPushesTheOldValueThenSetsItAndReplacesTheBoxes()
        Assert.Equal("Dimensions", Shown()("AutoHeight").Category)
        Shown()("AutoHeight").SetValue(sheet, True)

        Assert.True(obj.autoheight)
        ' The undo entry carries the old value, False, and comes before PlaceFloatingBoxs.
        Assert.Equal({"PushUndoPropertyBoolean Footer1 autoheight False", "PlaceFloatingBoxs"}, kernel.Calls)
    End Sub

    <Fact>
    Public Sub MinHeightThatIsNoNumberKeepsTheValueButRecordsTheUndo()
        sheet.MinHeight = "120"
        ' For a text that is no number, the expected calls still include an undo entry with the
        ' current 120. The value stays 120 and no PlaceFloatingBoxs follows.
        sheet.MinHeight = "tall"

        Assert.Equal(120, obj.min_height)
        Assert.Equal({"PushUndoPropertyLong Footer1 min_height 0", "PlaceFloatingBoxs", "PushUndoPropertyLong Footer1 min_height 120"}, kernel.Calls)
    End Sub

    <Fact>
    Public Sub PaddingAndChildAlignmentGoThroughTheBaseToTheObject()
        Dim names() As String = {"Padding", "Padding_Left", "Padding_Top", "Padding_Right", "Padding_Bottom"}
        For i As Integer = 0 To 4
            ' GlobalizedCategoryAttribute turns a key such as CAT_CHILDREN_ALIGNMENT into Children
            ' alignment. i + 1 sets the values 1 to 5, which are checked in order below.
            Assert.Equal("Children alignment", Shown()(names(i)).Category)
            Shown()(names(i)).SetValue(sheet, i + 1)
        Next
        Shown()("IsChildsAlign").SetValue(sheet, "center")

        Assert.Equal({1, 2, 3, 4, 5}, {obj.padding, obj.padding_left, obj.padding_top, obj.padding_right, obj.padding_bottom})
        Assert.Equal({"center", "Children alignment"}, {sheet.IsChildsAlign, Shown()("IsChildsAlign").Category})
    End Sub

    <Fact>
    Public Sub TheSheetHidesTheLayoutThatTheFooterDoesNotUse()
        Dim names = Shown().Cast(Of PropertyDescriptor).Select(Function(p) p.Name).OrderBy(Function(n) n)
        ' MinHeight can be set in code but is missing here, so the sheet hides it from the grid.
        Assert.Equal({"AutoHeight", "IsChildsAlign", "Padding", "Padding_Bottom", "Padding_Left", "Padding_Right", "Padding_Top"}, names)
    End Sub

End Class
