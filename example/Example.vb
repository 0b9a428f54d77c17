''' <summary>
''' Does the host editor's part: opens the footer tab and the footer's property sheet side by side.
''' The first argument is the application language (en-US when none is given).
''' </summary>
Module Example

    Sub Main(ByVal args() As String)
        Dim kernel As New LMHypKernelWrp11.CLMKernel(If(args.Length > 0, args(0), "en-US"))
        Dim obj As New LMHypKernelWrp11.CLMObject(kernel, "Footer1")
        Dim footer As New LMFooter.OBJFooter("Classic")

        Dim tab As New LMFooter.TabFooter(footer, obj) With {.Dock = DockStyle.Left}
        tab.Init()
        Dim sheet As New PropertyGrid With {.Dock = DockStyle.Fill, .SelectedObject = New LMFooter.FooterPropertyClass(obj, footer)}

        Dim window As New Form With {.Text = "Footer1", .Width = 760, .Height = 400}
        window.Controls.AddRange({sheet, tab})
        Application.Run(window)
    End Sub

End Module
