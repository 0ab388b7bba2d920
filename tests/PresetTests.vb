Imports System.IO

''' <summary>Saving and loading a preset (.fipre) through the file dialogs, one test a job.</summary>
Public Class PresetTests
    Implements IDisposable

    Private ReadOnly form As Form1 = Open()
    ''' <summary>
    ''' Each test gets a new temporary name that holds non-ASCII characters and a space; Dispose
    ''' deletes the file, and File.Delete does not throw when the file was never written.
    ''' </summary>
    Private ReadOnly path As String = IO.Path.Combine(IO.Path.GetTempPath(), "预设 " & Guid.NewGuid().ToString() & ".fipre")

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        File.Delete(path)
    End Sub

    ''' <summary>A star with shape 3, flight 2.5, flicker, 10 items, solid explosion colours and three colours.</summary>
    Private Sub SetUp()
        form.RadioButton2.Checked = True
        form.ComboBox1.SelectedIndex = 3
        form.NumericUpDown1.Value = 2.5D
        form.CheckBox1.Checked = True
        form.NumericUpDown2.Value = 10
        form.CheckBox3.Checked = True
        Answer(form.LabColor1, Pick(Color.FromArgb(255, 128, 0)))
        Answer(form.LabColor3, Pick(Color.Blue))
        Answer(form.LabColordi2, Pick(Color.FromArgb(1, 2, 3)))
    End Sub

    Private Sub Load(into As Form1)
        ' Clicking PictureBox1 opens the open-file dialog, and Answer stops recording after one
        ' dialog, so a count of 1 shows that the dialog did open.
        Assert.Equal(1, Answer(into.PictureBox1, Choose(path, "Open")).Count)
    End Sub

    <Fact>
    Sub SaveWritesEverySetting()
        SetUp()
        ' Saving opens the save dialog and then one message box, which OK closes.
        Assert.Equal({"保存设置为预设文件", "预设文件保存成功"}, Answer(form.PictureBox2, Choose(path, "Save"), Press("OK")))
        ' Empty slots are written as 000000 and filled ones as plain decimals without the comma
        ' the slots keep; drag was never set, so it is saved as 0.
        Dim expected As New List(Of String) From {
            "[Effect]", "types=2", "shape=3", "flight=2.5", "flicker=1", "drag=0", "number=10", "Solid=1", "Soliddi=0",
            "[BoomColour]", "co1=16744448", "co2=000000", "co3=255"}
        ' Range(4, 7) gives co4 to co10.
        expected.AddRange(Enumerable.Range(4, 7).Select(Function(i) "co" & i & "=000000"))
        expected.AddRange({"[FallColour]", "codi1=000000", "codi2=66051"})
        ' codi2 holds 1*65536+2*256+3 = 66051, and Range(3, 8) gives codi3 to codi10.
        expected.AddRange(Enumerable.Range(3, 8).Select(Function(i) "codi" & i & "=000000"))
        ' The lines are compared in order, so the order of sections and keys is part of the
        ' format.
        Assert.Equal(expected, File.ReadAllLines(path))
    End Sub

    <Fact>
    Sub LoadGivesBackTheSavedCommand()
        SetUp()
        ' Black is stored as 0, so the round trip must keep it apart from the empty slots.
        Answer(form.LabColordi4, Pick(Color.Black))
        Answer(form.PictureBox2, Choose(path, "Save"), Press("OK"))
        Click(form.Button1)
        ' A second form, open alongside the first, loads the file.
        Dim loaded = Open()
        Try
            ' Colours set before loading, in slots that the preset leaves empty, must go.
            Answer(loaded.LabColor2, Pick(Color.Red))
            Answer(loaded.LabColordi1, Pick(Color.Red))
            Load(loaded)
            Click(loaded.Button1)
            ' Equal commands show that every setting Get uses came back.
            Assert.Equal(form.TextBox1.Text, loaded.TextBox1.Text)
            Assert.True(loaded.CheckBox3.Checked)
            Assert.Equal(Color.Blue.ToArgb(), loaded.LabColor3.BackColor.ToArgb())
            Assert.Equal(Color.FromArgb(1, 2, 3).ToArgb(), loaded.LabColordi2.BackColor.ToArgb())
            ' The Red set before loading is cleared, because co2 was saved empty.
            Assert.Equal(Color.Gainsboro, loaded.LabColor2.BackColor)
            Assert.Equal("个", loaded.Label8.Text)
        Finally
            loaded.Close()
        End Try
    End Sub

    <Fact>
    Sub LoadKeepsAControlWhoseValueIsOutOfRange()
        ' The file uses LF line ends and leaves out drag, Solid, Soliddi and the whole
        ' [FallColour] section; shape 9 and number 100 are out of range.
        File.WriteAllText(path, "[Effect]" & vbLf & "types=2" & vbLf & "shape=9" & vbLf & "flight=3" & vbLf & "flicker=1" & vbLf & "number=100" & vbLf & "[BoomColour]" & vbLf & "co2=255" & vbLf)
        Load(form)
        Assert.True(form.RadioButton2.Checked)
        ' The out-of-range shape leaves the combo box at its first entry, while the valid flight
        ' of 3 is applied.
        Assert.Equal(0, form.ComboBox1.SelectedIndex)
        Assert.Equal(3D, form.NumericUpDown1.Value)
        Assert.True(form.CheckBox1.Checked)
        ' The count of 100 is not applied, and the control keeps its starting value of 64.
        Assert.Equal(64D, form.NumericUpDown2.Value)
        Assert.Equal("255,", form.colo2)
        Assert.Equal(Color.Blue.ToArgb(), form.LabColor2.BackColor.ToArgb())
    End Sub
End Class
