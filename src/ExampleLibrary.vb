' Lets the user view and edit ten consecutive single-precision floats in the map file behind the
' selected tag. The floats start 0x84 bytes past the tag's meta offset and end at 0xA8. The host
' calls Run, which stores the map number and calls GetInfo to load the values into ten text boxes.
' Button1 and Button2 multiply or divide the checked boxes by a factor, and only Button3 writes
' the boxes back to the file. EntityPluginMapNumber and the text boxes are the only state the
' methods share, so Run must happen before any button is used.
Imports System.IO

Partial Public Class ExampleLibrary
    Inherits entity.EntityPlugin

    ''' <summary>
    ''' Field initializers run before this body, so the strings copied here are the values declared
    ''' below.
    ''' </summary>
    Sub New()
        Me.Dock = DockStyle.Fill
        Me.PluginName = EntityPluginName
        Me.Author = EntityPluginAuthor
        Me.tagtype = EntityPluginTagType
        ' Initializes the form.
        InitializeComponent()
    End Sub

    ' Plugin basic information
    ' This will help you describe and identify your plugin.
    ' The tagtype is what type of tag this plugin works with.
    Public EntityPluginAuthor As String = "Plugin Authors"                   ' Author(s) of the plugin
    Public EntityPluginName As String = "Model Resizer"                       ' Name of the plugin.
    Public EntityPluginTagType As String = "mode"                          ' This is what type of tag(s) this function works on. 
    ''' <summary>
    ''' Set only by Run and read by GetInfo and Button3 to index entity.Maps.map; it stays 0 until
    ''' Run is called.
    ''' </summary>
    Public EntityPluginMapNumber As Integer

    Private Sub ExampleLibrary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Change the name of the tab.
        TabPage1.Text = EntityPluginName
    End Sub

    ''' <summary>
    ''' The progress bar is accepted but never touched; only the map number is kept.
    ''' </summary>
    Public Overrides Sub Run(ByVal mapnum As Integer, ByRef progress As System.Windows.Forms.ToolStripProgressBar)
        ' Running the plugin.
        ' The map number, mapnum, and progress bar, progress, are PASSED to this function from the main program
        EntityPluginMapNumber = mapnum
        ' Loads the current file values into the boxes, so later scaling starts from what is on
        ' disk.
        GetInfo()
    End Sub

    ''' <summary>
    ''' All ten boxes are parsed before the file is opened, so a bad entry throws a FormatException
    ''' and nothing is written; an empty box also throws.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Lowboundx As Single, Highboundx As Single, Lowboundy As Single, Highboundy As Single, Lowboundz As Single, Highboundz As Single, Lowboundu As Single, Highboundu As Single, Lowboundv As Single, Highboundv As Single
        Dim model As UInteger
        Dim writer As BinaryWriter
        Lowboundx = Convert.ToSingle(floatbox1.Text)
        Highboundx = Convert.ToSingle(floatbox2.Text)
        Lowboundy = Convert.ToSingle(floatbox3.Text)
        Highboundy = Convert.ToSingle(floatbox4.Text)
        Lowboundz = Convert.ToSingle(floatbox5.Text)
        Highboundz = Convert.ToSingle(floatbox6.Text)
        Lowboundu = Convert.ToSingle(floatbox7.Text)
        Highboundu = Convert.ToSingle(floatbox8.Text)
        Lowboundv = Convert.ToSingle(floatbox9.Text)
        Highboundv = Convert.ToSingle(floatbox10.Text)
        ' CUInt throws an OverflowException if the offset is negative. With an offset of 0x1000
        ' the ten 4-byte floats occupy 0x1084 through 0x10AB.
        model = CUInt(entity.Maps.map(EntityPluginMapNumber).SelectedMeta.offset)

        ' FileMode.Open fails if the file is gone, and FileShare.ReadWrite lets the host keep its
        ' own handle on the same file open.
        writer = New BinaryWriter(New IO.FileStream(entity.Maps.map(EntityPluginMapNumber).filePath, IO.FileMode.Open, System.IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite))
        ' Each Write advances the stream by 4 bytes, so the stream is already at the next offset;
        ' the seeks keep every field tied to its offset regardless.
        writer.BaseStream.Seek(model + &H84, IO.SeekOrigin.Begin)
        writer.Write(Lowboundx)
        writer.BaseStream.Seek(model + &H88, IO.SeekOrigin.Begin)
        writer.Write(Highboundx)
        writer.BaseStream.Seek(model + &H8C, IO.SeekOrigin.Begin)
        writer.Write(Lowboundy)
        writer.BaseStream.Seek(model + &H90, IO.SeekOrigin.Begin)
        writer.Write(Highboundy)
        writer.BaseStream.Seek(model + &H94, IO.SeekOrigin.Begin)
        writer.Write(Lowboundz)
        writer.BaseStream.Seek(model + &H98, IO.SeekOrigin.Begin)
        writer.Write(Highboundz)
        writer.BaseStream.Seek(model + &H9C, IO.SeekOrigin.Begin)
        writer.Write(Lowboundu)
        writer.BaseStream.Seek(model + &HA0, IO.SeekOrigin.Begin)
        writer.Write(Highboundu)
        writer.BaseStream.Seek(model + &HA4, IO.SeekOrigin.Begin)
        writer.Write(Lowboundv)
        writer.BaseStream.Seek(model + &HA8, IO.SeekOrigin.Begin)
        writer.Write(Highboundv)
        ' Closing the writer flushes the stream and releases the file handle.
        writer.Close()
    End Sub

    ''' <summary>
    ''' Divides each checked box by the factor, leaving unchecked boxes alone. For example, 2.5 with
    ''' a factor of 2 becomes 1.25. Single division by a factor of 0 gives Infinity, or NaN when the
    ''' box is also 0, instead of throwing.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ischecked1.Checked = True Then
            ' The factor is parsed again for every box, and the Single result is turned back into
            ' text through implicit conversion.
            floatbox1.Text = Convert.ToSingle(floatbox1.Text) / Convert.ToSingle(factorbox.Text)
        End If
        If ischecked2.Checked = True Then
            floatbox2.Text = Convert.ToSingle(floatbox2.Text) / Convert.ToSingle(factorbox.Text)
        End If
        If ischecked3.Checked = True Then
            floatbox3.Text = Convert.ToSingle(floatbox3.Text) / Convert.ToSingle(factorbox.Text)
        End If
        If ischecked4.Checked = True Then
            floatbox4.Text = Convert.ToSingle(floatbox4.Text) / Convert.ToSingle(factorbox.Text)
        End If
        If ischecked5.Checked = True Then
            floatbox5.Text = Convert.ToSingle(floatbox5.Text) / Convert.ToSingle(factorbox.Text)
        End If
        If ischecked6.Checked = True Then
            floatbox6.Text = Convert.ToSingle(floatbox6.Text) / Convert.ToSingle(factorbox.Text)
        End If
        If ischecked7.Checked = True Then
            floatbox7.Text = Convert.ToSingle(floatbox7.Text) / Convert.ToSingle(factorbox.Text)
        End If
        If ischecked8.Checked = True Then
            floatbox8.Text = Convert.ToSingle(floatbox8.Text) / Convert.ToSingle(factorbox.Text)
        End If
        If ischecked9.Checked = True Then
            floatbox9.Text = Convert.ToSingle(floatbox9.Text) / Convert.ToSingle(factorbox.Text)
        End If
        If ischecked10.Checked = True Then
            floatbox10.Text = Convert.ToSingle(floatbox10.Text) / Convert.ToSingle(factorbox.Text)
        End If
    End Sub

    ''' <summary>
    ''' Multiplies each checked box by the factor; for example, -1.5 with a factor of 2 becomes -3.
    ''' Multiplying and then dividing by the same factor may not give back the exact starting text
    ''' because of float rounding.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ischecked1.Checked = True Then
            floatbox1.Text = Convert.ToSingle(floatbox1.Text) * Convert.ToSingle(factorbox.Text)
        End If
        If ischecked2.Checked = True Then
            floatbox2.Text = Convert.ToSingle(floatbox2.Text) * Convert.ToSingle(factorbox.Text)
        End If
        If ischecked3.Checked = True Then
            floatbox3.Text = Convert.ToSingle(floatbox3.Text) * Convert.ToSingle(factorbox.Text)
        End If
        If ischecked4.Checked = True Then
            floatbox4.Text = Convert.ToSingle(floatbox4.Text) * Convert.ToSingle(factorbox.Text)
        End If
        If ischecked5.Checked = True Then
            floatbox5.Text = Convert.ToSingle(floatbox5.Text) * Convert.ToSingle(factorbox.Text)
        End If
        If ischecked6.Checked = True Then
            floatbox6.Text = Convert.ToSingle(floatbox6.Text) * Convert.ToSingle(factorbox.Text)
        End If
        If ischecked7.Checked = True Then
            floatbox7.Text = Convert.ToSingle(floatbox7.Text) * Convert.ToSingle(factorbox.Text)
        End If
        If ischecked8.Checked = True Then
            floatbox8.Text = Convert.ToSingle(floatbox8.Text) * Convert.ToSingle(factorbox.Text)
        End If
        If ischecked9.Checked = True Then
            floatbox9.Text = Convert.ToSingle(floatbox9.Text) * Convert.ToSingle(factorbox.Text)
        End If
        If ischecked10.Checked = True Then
            floatbox10.Text = Convert.ToSingle(floatbox10.Text) * Convert.ToSingle(factorbox.Text)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors Button3 in reverse, reading the same ten offsets in the same order and putting each
    ''' value into the box with the same number.
    ''' </summary>
    Public Sub GetInfo()
        Dim Lowboundx As Single, Highboundx As Single, Lowboundy As Single, Highboundy As Single, Lowboundz As Single, Highboundz As Single, Lowboundu As Single, Highboundu As Single, Lowboundv As Single, Highboundv As Single
        Dim reader As BinaryReader
        Dim model As UInteger = CUInt(entity.Maps.map(EntityPluginMapNumber).SelectedMeta.offset)
        ' The file is opened for ReadWrite even though it is only read here.
        reader = New BinaryReader(New IO.FileStream(entity.Maps.map(EntityPluginMapNumber).filePath, IO.FileMode.Open, System.IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite))
        reader.BaseStream.Seek(model + &H84, IO.SeekOrigin.Begin)
        Lowboundx = reader.ReadSingle
        ' The value is converted to text with the current culture, which is the culture Button3
        ' uses to parse it back.
        floatbox1.Text = Lowboundx
        reader.BaseStream.Seek(model + &H88, IO.SeekOrigin.Begin)
        Highboundx = reader.ReadSingle
        floatbox2.Text = Highboundx
        reader.BaseStream.Seek(model + &H8C, IO.SeekOrigin.Begin)
        Lowboundy = reader.ReadSingle
        floatbox3.Text = Lowboundy
        reader.BaseStream.Seek(model + &H90, IO.SeekOrigin.Begin)
        Highboundy = reader.ReadSingle
        floatbox4.Text = Highboundy
        reader.BaseStream.Seek(model + &H94, IO.SeekOrigin.Begin)
        Lowboundz = reader.ReadSingle
        floatbox5.Text = Lowboundz
        reader.BaseStream.Seek(model + &H98, IO.SeekOrigin.Begin)
        Highboundz = reader.ReadSingle
        floatbox6.Text = Highboundz
        reader.BaseStream.Seek(model + &H9C, IO.SeekOrigin.Begin)
        Lowboundu = reader.ReadSingle
        floatbox7.Text = Lowboundu
        reader.BaseStream.Seek(model + &HA0, IO.SeekOrigin.Begin)
        Highboundu = reader.ReadSingle
        floatbox8.Text = Highboundu
        reader.BaseStream.Seek(model + &HA4, IO.SeekOrigin.Begin)
        Lowboundv = reader.ReadSingle
        floatbox9.Text = Lowboundv
        reader.BaseStream.Seek(model + &HA8, IO.SeekOrigin.Begin)
        Highboundv = reader.ReadSingle
        floatbox10.Text = Highboundv
        ' Closing the reader also closes the underlying FileStream.
        reader.Close()
    End Sub

End Class
