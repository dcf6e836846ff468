' Stand-in for the host map editor, which is not to be had. It holds only the members that the
' plug-in uses: the base class of a plug-in, and the host's list of open maps.

''' <summary>The base class of a plug-in: the host docks it in a tab and hands it a map number.</summary>
Public Class EntityPlugin
    Inherits System.Windows.Forms.UserControl

    Public PluginName As String
    Public Author As String
    Public tagtype As String

    Public Overridable Sub Run(ByVal mapnum As Integer, ByRef progress As System.Windows.Forms.ToolStripProgressBar)
    End Sub
End Class

''' <summary>The host's open maps, indexed by map number.</summary>
Public Class Maps
    Public Shared map As New System.Collections.Generic.List(Of OpenMap)
End Class

''' <summary>An open map file and the tag selected in it.</summary>
Public Class OpenMap
    Public filePath As String
    Public SelectedMeta As New Meta
End Class

''' <summary>A tag of a map: where it starts in the map file.</summary>
Public Class Meta
    Public offset As Integer
End Class
