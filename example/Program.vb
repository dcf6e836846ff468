''' <summary>
''' The start: does the host's part for one map and no more.
''' Usage: ModelResizerExample.exe MAPFILE OFFSET, with the selected tag's offset in hexadecimal.
''' </summary>
Module Program
    <STAThread>
    Sub Main(ByVal args As String())
        ' The map is open and its tag is selected, as in the host.
        Dim map As New entity.OpenMap With {.filePath = args(0)}
        map.SelectedMeta.offset = Convert.ToInt32(args(1), 16)
        entity.Maps.map.Add(map)

        Dim plugin As New ExampleLibrary
        Dim progress As New ToolStripProgressBar
        Dim status As New StatusStrip
        status.Items.Add(progress)
        Dim form As New Form With {.Text = plugin.PluginName & " by " & plugin.Author & " (tag type " & plugin.tagtype & ")", .Width = 880, .Height = 760}
        form.Controls.Add(plugin)
        form.Controls.Add(status)

        plugin.Run(entity.Maps.map.Count - 1, progress)
        Application.Run(form)
    End Sub
End Module
