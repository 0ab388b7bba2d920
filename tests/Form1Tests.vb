''' <summary>One test a job of the window, each on a newly opened Form1.</summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for every test, so each test gets its own Form1,
    ''' shown and pumped by Open, and Dispose closes it afterwards.
    ''' </summary>
    Private ReadOnly form As Form1 = Open()

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    ''' <summary>
    ''' Reads the member of form with this name through late binding, so a loop can reach numbered
    ''' slots such as colo1 to colo10.
    ''' </summary>
    Private Function Slot(name As String) As String
        Return CallByName(form, name, CallType.Get)
    End Function

    ''' <summary>
    ''' Controls.Find searches nested containers too, and Single throws unless exactly one control
    ''' has the name.
    ''' </summary>
    Private Function Swatch(name As String) As Label
        Return form.Controls.Find(name, True).Single()
    End Function

    <Fact>
    Sub StartOpensTheWindowWithItsIconAndImages()
        ' Checks that the program's entry point is declared in Form1.
        Assert.Same(GetType(Form1), GetType(Form1).Assembly.EntryPoint.DeclaringType)
        Assert.True(form.Visible)
        Assert.Equal(New Size(32, 32), form.Icon.Size)
        Assert.Equal(New Size(32, 32), form.PictureBox1.Image.Size)
        Assert.Equal(New Size(32, 32), form.PictureBox2.Image.Size)
        Assert.Equal(0, form.ComboBox1.SelectedIndex)
    End Sub

    <Fact>
    Sub EachSwatchPutsThePickedColourInItsOwnSlot()
        For i = 1 To 10
            ' Swatch i gets a colour whose channel is i, so the checks below can tell every slot
            ' apart.
            Answer(Swatch("LabColor" & i), Pick(Color.FromArgb(i, 128, 255)))
            Answer(Swatch("LabColordi" & i), Pick(Color.FromArgb(255, i, 0)))
        Next
        For i = 1 To 10
            ' A slot holds R*65536+G*256+B in decimal with a trailing comma; for i = 1 that is
            ' 65536+32768+255, giving "98559,".
            Assert.Equal(CStr(i * 65536 + 128 * 256 + 255) & ",", Slot("colo" & i))
            ' Colours are compared by ToArgb because Color equality also compares names and
            ' known-colour state.
            Assert.Equal(Color.FromArgb(i, 128, 255).ToArgb(), Swatch("LabColor" & i).BackColor.ToArgb())
            ' For i = 1 this is 255*65536+1*256, giving "16711936,".
            Assert.Equal(CStr(255 * 65536 + i * 256) & ",", Slot("colodi" & i))
            Assert.Equal(Color.FromArgb(255, i, 0).ToArgb(), Swatch("LabColordi" & i).BackColor.ToArgb())
        Next
    End Sub

    <Fact>
    Sub ACancelledColourDialogLeavesTheSlotAndSwatch()
        Answer(form.LabColor1, Pick(Color.Red))
        ' Cancelling the second dialog must keep Red, 255*65536 = 16711680, in slot 1.
        Answer(form.LabColor1, Pick(Color.Blue, "Cancel"))
        Answer(form.LabColordi1, Pick(Color.Blue, "Cancel"))
        Assert.Equal("16711680,", form.colo1)
        Assert.Equal(Color.Red.ToArgb(), form.LabColor1.BackColor.ToArgb())
        ' Appending "" makes Nothing and "" compare alike, since this slot was never filled.
        Assert.Equal("", form.colodi1 & "")
        Assert.Equal(Color.Gainsboro, form.LabColordi1.BackColor)
    End Sub

    <Fact>
    Sub GetShowsTheRocketCommand()
        ' Index 2 shows as Type:2b, and only explosion slots 1 and 4 are filled; the empty slots
        ' are left out of the Colors list.
        form.ComboBox1.SelectedIndex = 2
        form.NumericUpDown1.Value = 2.5D
        form.CheckBox1.Checked = True
        form.NumericUpDown2.Value = 16
        Answer(form.LabColor1, Pick(Color.FromArgb(255, 128, 0)))
        Answer(form.LabColor4, Pick(Color.Blue))
        Answer(form.LabColordi2, Pick(Color.Lime))
        Click(form.Button1)
        ' (255,128,0) gives 16711680+32768 = 16744448, Blue gives 255 and Lime gives 65280, and
        ' each number is followed by a comma.
        Assert.Equal("/give @p minecraft:firework_rocket{Fireworks:{Flight:2.5,Explosions:[{Flicker:true,Type:2b,Colors:[I;16744448,255,],FadeColors:[I;65280,]}]}} 16", form.TextBox1.Text)
    End Sub

    <Fact>
    Sub GetShowsTheStarCommandWithFalseFlags()
        ' RadioButton2 picks the star, and the item count is left at its starting value, 64.
        form.RadioButton2.Checked = True
        form.CheckBox2.Checked = True
        Answer(form.LabColor2, Pick(Color.Red))
        Click(form.Button1)
        Assert.Equal("/give @p minecraft:firework_star{Explosion:{Flicker:false,Trail:true,Type:0b,Colors:[I;16711680,],FadeColors:[I;]}} 64", form.TextBox1.Text)
    End Sub

    <Fact>
    Sub GetWithoutAnExplosionColourWarns()
        Answer(form.LabColordi1, Pick(Color.Red))
        ' Only a fade colour is set, so Get opens one message box and builds no command.
        Assert.Equal({"未选择颜色"}, Answer(form.Button1, Press("OK")))
        Assert.Equal("", form.TextBox1.Text)
        Assert.False(form.Button2.Enabled)
    End Sub

    <Fact>
    Sub CopyPutsTheCommandOnTheClipboard()
        Answer(form.LabColor1, Pick(Color.Red))
        Click(form.Button1)
        Click(form.Button2)
        Assert.Equal(form.TextBox1.Text, Clipboard.GetText())
        Assert.Equal("已复制", form.Button2.Text)
        ' OnMouseLeave is protected, so Raise calls it by reflection to bring back the button's
        ' first caption.
        Raise(form.Button2, "OnMouseLeave", EventArgs.Empty)
        Assert.Equal("复制", form.Button2.Text)
    End Sub

    <Fact>
    Sub AChangedSettingClearsTheShownCommand()
        Answer(form.LabColor1, Pick(Color.Red))
        Click(form.Button1)
        Click(form.Button2)
        Assert.True(form.Button2.Enabled)
        form.CheckBox1.Checked = True
        ' Wait pumps messages so that Timer1 ticks and sees the changed setting before the checks
        ' run.
        Wait()
        Assert.Equal("", form.TextBox1.Text)
        Assert.False(Clipboard.ContainsText())
        Assert.False(form.Button2.Enabled)
    End Sub

    <Fact>
    Sub ResetEmptiesOnlyItsOwnSwatches()
        For i = 1 To 10
            Answer(Swatch("LabColor" & i), Pick(Color.Red))
            Answer(Swatch("LabColordi" & i), Pick(Color.Blue))
        Next
        Click(form.Button4)
        For i = 1 To 10
            Assert.Equal("", Slot("colo" & i))
            Assert.Equal(Color.Gainsboro, Swatch("LabColor" & i).BackColor)
            ' Button4 leaves the fade slots alone, and they still hold Blue as "255,".
            Assert.Equal("255,", Slot("colodi" & i))
        Next
        Click(form.Button5)
        For i = 1 To 10
            Assert.Equal("", Slot("colodi" & i))
            Assert.Equal(Color.Gainsboro, Swatch("LabColordi" & i).BackColor)
        Next
    End Sub

    <Fact>
    Sub SolidOnlyTurnsOffCustomColoursInItsOwnDialog()
        ' Without its custom colour part, the colour dialog is about half as wide.
        Dim custom As New List(Of Boolean)
        ' look notes whether the dialog is wide enough to show its custom colours, then cancels so
        ' no slot changes.
        Dim look As Action(Of Form) = Sub(dialog)
                                          custom.Add(dialog.ClientSize.Width > 300)
                                          Press("Cancel")(dialog)
                                      End Sub
        form.CheckBox3.Checked = True
        Answer(form.LabColor1, look)
        Answer(form.LabColordi1, look)
        ' CheckBox3 is unchecked first, so each pair of dialogs sees only one checkbox set.
        form.CheckBox3.Checked = False
        form.CheckBox4.Checked = True
        Answer(form.LabColor1, look)
        Answer(form.LabColordi1, look)
        form.CheckBox4.Checked = False
        Answer(form.LabColordi1, look)
        ' CheckBox3 hides the custom colours only for the explosion swatch and CheckBox4 only for
        ' the fade swatch, and with both off the fade dialog shows them again.
        Assert.Equal({False, True, True, False, True}, custom)
    End Sub

    <Fact>
    Sub AboutShowsTheAboutBox()
        Assert.Equal({"关于"}, Answer(form.Button3, Press("OK")))
    End Sub
End Class
