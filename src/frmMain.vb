''' <summary>
''' The main window: shows the program's ATEAList, adds and removes entries, launches them on
''' Timer1's ticks and takes its colours from the skin file.
''' </summary>
Public Class frmMain
    Private list As New ATEAList
    Private colours As New Theme

    ''' <summary>
    ''' ATEAList._engine launches nothing while the Disabled check box is checked.
    ''' </summary>
    ReadOnly Property _disabled() As Boolean
        Get
            Return chkDisabled.Checked
        End Get
    End Property

    ''' <summary>
    ''' The colour table that Skinning reads.
    ''' </summary>
    Function _GetSkinColours() As Theme
        Return colours
    End Function

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If My.Settings.SkinPath <> "" Then
            colours.OpenSettings(My.Settings.SkinPath)
        End If
        skinWindow()
        list.Open(My.Settings.MainPath & My.Settings.OLDFILENAME)
        showList()
    End Sub

    Private Sub skinWindow()
        Call New Skinning().skin(buttons:={btnAdd, btnRemove, btnLoadSkin}, Labels:={lblApplication, lblArguments}, listboxes:={lstEntries}, checkboxes:={chkSunday, chkMonday, chkTuesday, chkWednesday, chkThursday, chkFriday, chkSaturday, chkEnabled, chkStartUp, chkDisabled}, textboxes:={txtApplication, txtArguments, txtSunday, txtMonday, txtTuesday, txtWednesday, txtThursday, txtFriday, txtSaturday}, form:=Me)
        Opacity = My.Settings.transparent / 100
    End Sub

    ''' <summary>
    ''' Shows each entry's status text in the list's order and keeps the selected row.
    ''' </summary>
    Private Sub showList()
        Dim selected As Integer = lstEntries.SelectedIndex
        lstEntries.BeginUpdate()
        lstEntries.Items.Clear()
        For Each p As ATEA In list
            lstEntries.Items.Add(p._shortName)
        Next
        If selected < lstEntries.Items.Count Then
            lstEntries.SelectedIndex = selected
        End If
        lstEntries.EndUpdate()
    End Sub

    ''' <summary>
    ''' SaveToFile adds the start-up entries back from the batch, so the list is opened again from
    ''' the saved file to hold each entry once.
    ''' </summary>
    Private Sub saveList()
        list.SaveToFile(My.Settings.MainPath, My.Settings.MainPath & My.Settings.OLDFILENAME)
        list.Open(My.Settings.MainPath & My.Settings.OLDFILENAME)
        showList()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        Dim times As New List(Of String)
        Dim days As New List(Of Boolean)
        For Each t As TextBox In {txtSunday, txtMonday, txtTuesday, txtWednesday, txtThursday, txtFriday, txtSaturday}
            times.Add(t.Text)
        Next
        For Each c As CheckBox In {chkSunday, chkMonday, chkTuesday, chkWednesday, chkThursday, chkFriday, chkSaturday}
            days.Add(c.Checked)
        Next
        list.updateArray(New ATEA(txtApplication.Text, chkEnabled.Checked, txtArguments.Text, New SMTWTFS(times, days), chkStartUp.Checked))
        saveList()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemove.Click
        If lstEntries.SelectedIndex >= 0 Then
            list.RemoveAt(lstEntries.SelectedIndex)
            saveList()
        End If
    End Sub

    Private Sub btnLoadSkin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoadSkin.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            colours.OpenSettings(OpenFileDialog1.FileName)
            skinWindow()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        list._engine()
        showList()
    End Sub
End Class
