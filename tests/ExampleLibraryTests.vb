''' <summary>
''' Runs the plug-in as the host does: a temporary map file and a tag offset in entity.Maps.map,
''' the plug-in shown in a Form, Run called, and the controls reached by their names.
''' </summary>
Public Class ExampleLibraryTests
    Implements IDisposable

    Private ReadOnly form As New Form
    Private ReadOnly paths As New List(Of String)

    ''' <summary>Opens a map file whose tag at offset holds the ten bounds, and returns its number.</summary>
    Private Function AddMap(ByVal offset As Integer, ByVal bounds As Single()) As Integer
        ' The bytes run 0 to 250 and then wrap, so nearly every byte differs from its neighbours
        ' and a write to the wrong place changes the file.
        Dim bytes(&H200 - 1) As Byte
        For i = 0 To bytes.Length - 1
            bytes(i) = CByte(i Mod 251)
        Next
        ' The ten bounds start at offset + &H84, four bytes each; for offset &H40 they fill bytes
        ' &HC4 to &HEB, well inside the 512 bytes.
        For i = 0 To 9
            BitConverter.GetBytes(bounds(i)).CopyTo(bytes, offset + &H84 + 4 * i)
        Next
        Dim path = IO.Path.GetTempFileName()
        File.WriteAllBytes(path, bytes)
        paths.Add(path)
        Dim map As New entity.OpenMap With {.filePath = path}
        map.SelectedMeta.offset = offset
        entity.Maps.map.Add(map)
        ' Maps are appended in order, so the new map's number is the last index.
        Return entity.Maps.map.Count - 1
    End Function

    Private Function Start(ByVal mapnum As Integer) As ExampleLibrary
        Dim plugin As New ExampleLibrary
        form.Controls.Add(plugin)
        form.Show()
        plugin.Run(mapnum, New ToolStripProgressBar)
        Return plugin
    End Function

    ''' <summary>
    ''' The search covers nested controls, and indexing the first match throws if no control has
    ''' that name.
    ''' </summary>
    Private Shared Function Find(ByVal plugin As Control, ByVal name As String) As Control
        Return plugin.Controls.Find(name, True)(0)
    End Function

    Private Shared Function Box(ByVal plugin As Control, ByVal number As Integer) As Single
        Return Convert.ToSingle(Find(plugin, "floatbox" & number).Text)
    End Function

    Private Shared Sub Press(ByVal plugin As Control, ByVal button As String)
        CType(Find(plugin, button), Button).PerformClick()
    End Sub

    Private Shared ReadOnly Bounds As Single() = {-1.5, 2.25, -3.75, 4.5, -5.25, 6.75, 0.125, 0.875, 0.25, 0.5}

    <Fact>
    Public Sub IdentifiesItselfToTheHostAndNamesItsTab()
        Dim plugin As entity.EntityPlugin = Start(AddMap(0, Bounds))
        Assert.Equal({"Model Resizer", "Plugin Authors", "mode"}, {plugin.PluginName, plugin.Author, plugin.tagtype})
        Assert.Equal("Model Resizer", Find(plugin, "TabPage1").Text)
    End Sub

    <Fact>
    Public Sub RunFillsTheTenBoxesFromTheSelectedTagOfTheGivenMap()
        ' Map 0 holds all-zero bounds, so the boxes match only if Run reads the map whose number
        ' it was given.
        AddMap(0, New Single(9) {})
        Dim plugin = Start(AddMap(&H40, Bounds))
        For i = 0 To 9
            Assert.Equal(Bounds(i), Box(plugin, i + 1))
        Next
    End Sub

    <Fact>
    Public Sub MultiplyScalesOnlyTheTickedBoxes()
        Dim plugin = Start(AddMap(&H40, Bounds))
        CType(Find(plugin, "ischecked2"), CheckBox).Checked = False
        Find(plugin, "factorbox").Text = "4"
        Press(plugin, "Button1")
        For i = 0 To 9
            ' The expected values say boxes 1 to 6 start ticked and 7 to 10 are left alone; with
            ' box 2 unticked, box 1 goes from -1.5 to -6 and box 2 stays 2.25.
            Assert.Equal(If(i < 6 AndAlso i <> 1, Bounds(i) * 4, Bounds(i)), Box(plugin, i + 1))
        Next
    End Sub

    <Fact>
    Public Sub DivideScalesOnlyTheTickedBoxes()
        Dim plugin = Start(AddMap(&H40, Bounds))
        Find(plugin, "factorbox").Text = "4"
        Press(plugin, "Button2")
        For i = 0 To 9
            Assert.Equal(If(i < 6, Bounds(i) / 4, Bounds(i)), Box(plugin, i + 1))
        Next
    End Sub

    <Fact>
    Public Sub SaveChangesWritesTheTenBoxesIntoTheMapFile()
        Dim plugin = Start(AddMap(&H40, Bounds))
        ' This is the only map file in the test, so it is the first path.
        Dim expected = File.ReadAllBytes(paths(0))
        For i = 0 To 9
            ' The boxes get the bounds in reverse order, so box 1 holds 0.5, and the expected
            ' bytes are patched to match.
            Find(plugin, "floatbox" & (i + 1)).Text = CStr(Bounds(9 - i))
            BitConverter.GetBytes(Bounds(9 - i)).CopyTo(expected, &H40 + &H84 + 4 * i)
        Next
        Press(plugin, "Button3")
        Assert.Equal(expected, File.ReadAllBytes(paths(0)))
    End Sub

    <Fact>
    Public Sub SaveChangesWithAnEmptyBoxThrowsAndLeavesTheFileAsItWas()
        Dim plugin = Start(AddMap(&H40, Bounds))
        Dim before = File.ReadAllBytes(paths(0))
        Find(plugin, "floatbox1").Text = "2"
        Find(plugin, "floatbox10").Text = ""
        Assert.Throws(Of FormatException)(Sub() Press(plugin, "Button3"))
        ' Box 1 held a valid value, yet the file must be unchanged, so no box may be written
        ' before all of them convert.
        Assert.Equal(before, File.ReadAllBytes(paths(0)))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The map list is shared, so clearing it lets each test's maps be numbered from 0.
        entity.Maps.map.Clear()
        paths.ForEach(AddressOf File.Delete)
    End Sub
End Class
