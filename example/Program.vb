''' <summary>
''' Does the host's part for one header: makes the kernel object and its OBJHeader, then opens the
''' header's settings tab beside its property grid.
''' </summary>
Module Program

    Sub Main()
        Dim kernel As New LMHypKernelWrp11.CLMKernel("en-US")
        Dim obj As New LMHypKernelWrp11.CLMObject(kernel, "Header1")
        Dim header As New LMHeader.OBJHeader(obj)

        Dim tab As New LMHeader.TabHeader(header, obj) With {.Dock = DockStyle.Left}
        tab.Init()
        Dim grid As New PropertyGrid With {
            .Dock = DockStyle.Fill,
            .SelectedObject = New LMHeader.HeaderPropertyClass(obj, header)
        }

        Dim window As New Form With {.Text = "Header settings", .Width = 620, .Height = 360}
        window.Controls.Add(grid)
        window.Controls.Add(tab)
        Application.Run(window)
    End Sub

End Module
