''' <summary>
''' A skin file read into a Theme, and the colours that Skinning takes from the window's Theme.
''' </summary>
Public Class SkinTests
    Inherits TempFolderTest

    ''' <summary>
    ''' A skin file holding the values 1 to 34 in the Theme's order, between lines that are skipped.
    ''' </summary>
    Private Function WriteSkin() As String
        Dim file As String = Path.Combine(Folder, "test.skin")
        Dim lines As New List(Of String) From {">a skin", ""}
        For i As Integer = 1 To 34
            lines.Add("entry|" & i)
            If i = 3 Then lines.Add(" an indented note")
        Next
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    <Fact>
    Public Sub OpenSettingsAppliesValuesByPositionAndRemembersThePath()
        Dim skin As String = WriteSkin()
        Dim colours As New Theme

        colours.OpenSettings(skin)

        Assert.Equal(Enumerable.Range(1, 34), colours._colours.Values)
        Assert.Equal(skin, Program.Settings.SkinPath)
    End Sub

    <Fact>
    Public Sub SkinColoursControlsAndFormFromTheWindowsTheme()
        Window._GetSkinColours().OpenSettings(WriteSkin())
        Dim button As New Button, label As New Label, listBox As New ListBox, form As New Form

        Call New Skinning().skin(buttons:={button}, Labels:={label}, listboxes:={listBox}, form:=form)

        ' Positions in the skin file: label back 1-3, fore 4-6; list box back 7-9, fore 10-12;
        ' form back 13-15, fore 16-18; button back 19-21, fore 22-24, mouse-over 25-27.
        Assert.Equal(Color.FromArgb(1, 2, 3), label.BackColor)
        Assert.Equal(Color.FromArgb(4, 5, 6), label.ForeColor)
        Assert.Equal(Color.FromArgb(7, 8, 9), listBox.BackColor)
        Assert.Equal(Color.FromArgb(10, 11, 12), listBox.ForeColor)
        Assert.Equal(Color.FromArgb(13, 14, 15), form.BackColor)
        Assert.Equal(Color.FromArgb(16, 17, 18), form.ForeColor)
        Assert.Equal(Color.FromArgb(19, 20, 21), button.BackColor)
        Assert.Equal(Color.FromArgb(22, 23, 24), button.ForeColor)
        Assert.Equal(Color.FromArgb(25, 26, 27), button.FlatAppearance.BorderColor)
        Assert.Equal(34, Program.Settings.transparent)
    End Sub
End Class
