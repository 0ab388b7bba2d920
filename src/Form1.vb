''' <summary>
''' Builds a give command for a firework rocket or a firework star from the form's controls, and
''' lets the user copy it or save the settings as a preset file. Each colour label's click handler
''' stores its colour as a decimal RGB string with a trailing comma in one of twenty colo/colodi
''' fields. Timer1_Tick keeps rebuilding the full command, zhonghe, from those fields and the other
''' controls. Button1 puts zhonghe into TextBox1 and Button2 copies that text to the clipboard; the
''' timer blanks both once the settings no longer match. PictureBox2 writes every setting to an
''' INI-format file through the kernel32 profile functions, and PictureBox1 reads one back after
''' resetting both colour rows.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' ANSI profile reader: copies the value of a key in a section into a caller-allocated buffer,
    ''' or lpDefault when the key is missing, and returns the count of characters written.
    ''' PictureBox1_Click passes a 100-space string and then cuts it at the first Chr(0).
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Writes one key=value pair into a named section of an INI file, creating the file, section or
    ''' key as needed. PictureBox2_Click calls it once per setting, always with the same rebuilt
    ''' full path.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    'INI返回函数
    ''' <summary>
    ''' colo1–colo10 hold the explosion colours and colodi1–colodi10 the fade colours. Each one is
    ''' either empty (slot unused) or a decimal RGB integer followed by a comma. They start as
    ''' Nothing, which VB concatenation and = "" both treat as an empty string.
    ''' </summary>
    Public colo1 As String
    Public colo2 As String
    Public colo3 As String
    Public colo4 As String
    Public colo5 As String
    Public colo6 As String
    Public colo7 As String
    Public colo8 As String
    Public colo9 As String
    Public colo10 As String
    Public colodi1 As String
    Public colodi2 As String
    Public colodi3 As String
    Public colodi4 As String
    Public colodi5 As String
    Public colodi6 As String
    Public colodi7 As String
    Public colodi8 As String
    Public colodi9 As String
    Public colodi10 As String
    'string颜色设置
    ''' <summary>
    ''' These starting values are replaced on the first Timer1 tick. zhonghe is only assembled
    ''' inside that tick.
    ''' </summary>
    Private zhonghe
    ''' <summary>
    ''' These fields are declared without As, so they are Object fields. Timer1_Tick overwrites them
    ''' in output order: item, flight, flicker, trail and shape. It then appends the colour lists
    ''' and the count and joins everything into zhonghe.
    ''' </summary>
    Private Wupin = "/give @p minecraft:firework_rocket"
    Private Timsj = "{Flight:1.0,Explosions:[{"
    Private Ssxiaog = "Flicker:true,"
    Private Tuozhenji = "Trail:true,"
    Private Yhxint = "Type:0b,Colors:[I;"
    ''' <summary>
    ''' baozys holds the explosion colour list plus the text that closes it and opens the fade list.
    ''' diaolys holds the fade list plus every remaining closer. They are only valid when joined in
    ''' this order.
    ''' </summary>
    Private baozys
    Private diaolys
    ''' <summary>
    ''' Item count; the tick replaces it with the spinner value and a leading space, so the count
    ''' follows the tag data as a separate argument.
    ''' </summary>
    Private shulian = "64"
    '输入的值

    Private Sub LabColordi7_Click(sender As Object, e As EventArgs) Handles LabColordi7.Click
        ' Seeding the dialog with the label's current colour means Cancel changes nothing: the
        ' label and colodi7 are only updated on OK. All twenty colour handlers follow this
        ' pattern, the fade ones sharing ColoDialogdi and the explosion ones ColoDialog.
        ColoDialogdi.Color = LabColordi7.BackColor
        If ColoDialogdi.ShowDialog() = DialogResult.OK Then
            LabColordi7.BackColor = ColoDialogdi.Color
            Dim r = ColoDialogdi.Color.R
            Dim g = ColoDialogdi.Color.G
            Dim b = ColoDialogdi.Color.B
            ' Packs the channels as R*65536 + G*256 + B. The Byte channels widen to Integer here,
            ' so 255*65536 fits. For R=255, G=128, B=0 this gives 16711680 + 32768 + 0 = 16744448,
            ' stored as "16744448,". The trailing comma lets Timer1_Tick just concatenate the ten
            ' slots into a list.
            colodi7 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    Private Sub LabColordi8_Click(sender As Object, e As EventArgs) Handles LabColordi8.Click
        ColoDialogdi.Color = LabColordi8.BackColor
        If ColoDialogdi.ShowDialog() = DialogResult.OK Then
            LabColordi8.BackColor = ColoDialogdi.Color
            Dim r = ColoDialogdi.Color.R
            Dim g = ColoDialogdi.Color.G
            Dim b = ColoDialogdi.Color.B
            ' Slot order in the command comes from the concatenation in Timer1_Tick, not from the
            ' order colours are picked, so colodi8 always follows colodi7 there.
            colodi8 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    Private Sub LabColordi9_Click(sender As Object, e As EventArgs) Handles LabColordi9.Click
        ColoDialogdi.Color = LabColordi9.BackColor
        If ColoDialogdi.ShowDialog() = DialogResult.OK Then
            LabColordi9.BackColor = ColoDialogdi.Color
            Dim r = ColoDialogdi.Color.R
            Dim g = ColoDialogdi.Color.G
            Dim b = ColoDialogdi.Color.B
            ' Same packing as the other slots; for example pure red (255,0,0) gives 255*65536 =
            ' 16711680, stored as "16711680,".
            colodi9 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    Private Sub LabColordi10_Click(sender As Object, e As EventArgs) Handles LabColordi10.Click
        ColoDialogdi.Color = LabColordi10.BackColor
        If ColoDialogdi.ShowDialog() = DialogResult.OK Then
            LabColordi10.BackColor = ColoDialogdi.Color
            Dim r = ColoDialogdi.Color.R
            Dim g = ColoDialogdi.Color.G
            Dim b = ColoDialogdi.Color.B
            ' colodi10 is the last fade slot, so its value sits directly before the "]" that
            ' closes FadeColors.
            colodi10 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    Private Sub LabColordi6_Click(sender As Object, e As EventArgs) Handles LabColordi6.Click
        ColoDialogdi.Color = LabColordi6.BackColor
        If ColoDialogdi.ShowDialog() = DialogResult.OK Then
            LabColordi6.BackColor = ColoDialogdi.Color
            Dim r = ColoDialogdi.Color.R
            Dim g = ColoDialogdi.Color.G
            Dim b = ColoDialogdi.Color.B
            ' Opening the dialog repeatedly at the same label's colour and pressing OK re-stores
            ' the same value; nothing accumulates.
            colodi6 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' Because this runs on every tick, zhonghe tracks the controls as they are now. If neither
    ''' radio button is checked, neither branch runs and zhonghe keeps its previous value.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If (RadioButton1.Checked) = True Then
            ' Rocket form: the tag data opens with "Fireworks:", then a compound with Flight and
            ' an Explosions list holding exactly one explosion compound.
            Wupin = "/give @p minecraft:firework_rocket{Fireworks:"
            Timsj = "{Flight:" + CStr(NumericUpDown1.Value) + ",Explosions:[{"
            ' In the rocket form an unticked flicker or trail box drops the key entirely. The star
            ' form writes it as false instead.
            If CheckBox1.Checked = True Then
                Ssxiaog = "Flicker:true,"
            Else : Ssxiaog = ""
            End If
            If CheckBox2.Checked = True Then
                Tuozhenji = "Trail:true,"
            Else : Tuozhenji = ""
            End If
            ' The combo box index becomes the byte-typed explosion type; for example index 1 gives
            ' "Type:1b". With nothing selected, SelectedIndex is -1 and the text becomes
            ' "Type:-1b".
            Yhxint = "Type:" + CStr(ComboBox1.SelectedIndex) + "b,Colors:[I;"
            ' With colo1 = "16744448," and every other slot empty, this gives
            ' "16744448,],FadeColors:[I;". Empty or Nothing slots add no text, so unused slots
            ' leave no gap in the list.
            baozys = colo1 + colo2 + colo3 + colo4 + colo5 + colo6 + colo7 + colo8 + colo9 + colo10 + "],FadeColors:[I;"
            ' Five closers: the fade list, the explosion compound, the Explosions list, the
            ' Fireworks compound and the outer tag data.
            diaolys = colodi1 + colodi2 + colodi3 + colodi4 + colodi5 + colodi6 + colodi7 + colodi8 + colodi9 + colodi10 + "]}]}}"
            ' The leading space separates the count from the final closing brace.
            shulian = " " + CStr(NumericUpDown2.Value)
            ' Example: flight value "1", flicker on, trail off, shape index 1, one explosion
            ' colour 16744448, no fade colours and count 64. These give "/give @p
            ' minecraft:firework_rocket{Fireworks:{Flight:1,Explosions:[{Flicker:true,Type:1b,Colors:[I;16744448,],FadeColors:[I;]}]}}
            ' 64".
            zhonghe = Wupin & Timsj & Ssxiaog & Tuozhenji & Yhxint & baozys & diaolys & shulian
        End If
        If (RadioButton2.Checked) = True Then
            ' Star form: there is no Fireworks wrapper and no flight; the item's tag holds a
            ' single Explosion compound.
            Wupin = "/give @p minecraft:firework_star{Explosion:{"
            If CheckBox1.Checked = True Then
                Ssxiaog = "Flicker:true,"
            Else : Ssxiaog = "Flicker:false,"
            End If
            If CheckBox2.Checked = True Then
                Tuozhenji = "Trail:true,"
            Else : Tuozhenji = "Trail:false,"
            End If
            Yhxint = "Type:" + CStr(ComboBox1.SelectedIndex) + "b,Colors:[I;"
            baozys = colo1 + colo2 + colo3 + colo4 + colo5 + colo6 + colo7 + colo8 + colo9 + colo10 + "],FadeColors:[I;"
            ' Only three closers here: the fade list, the Explosion compound and the outer tag
            ' data.
            diaolys = colodi1 + colodi2 + colodi3 + colodi4 + colodi5 + colodi6 + colodi7 + colodi8 + colodi9 + colodi10 + "]}}"
            shulian = " " + CStr(NumericUpDown2.Value)
            ' Timsj is left out, so NumericUpDown1 has no effect on a star command even though its
            ' value stays set.
            zhonghe = Wupin & Ssxiaog & Tuozhenji & Yhxint & baozys & diaolys & shulian
        End If
        'string获取

        If TextBox1.Text <> "" Then
            ' TextBox1 holds whatever Button1 last copied from zhonghe. After any setting change
            ' the rebuilt zhonghe differs, so both the shown command and the clipboard are wiped
            ' and Button1 must be pressed again. Button2 is enabled only while TextBox1 has text.
            If TextBox1.Text <> zhonghe Then
                TextBox1.Text = ""
                My.Computer.Clipboard.Clear()
            End If
            Button2.Enabled = True
        Else : Button2.Enabled = False
        End If
        'TextBox/Button2禁用
    End Sub

    ''' <summary>
    ''' Joining the ten explosion slots gives "" only when every slot is empty or Nothing. At least
    ''' one explosion colour is therefore required before the command is shown; fade colours are
    ''' optional.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If colo1 + colo2 + colo3 + colo4 + colo5 + colo6 + colo7 + colo8 + colo9 + colo10 = "" Then
            MsgBox("至少选择一种 ""爆炸颜色"" 来填充烟花爆炸时颜色" & vbCrLf & "点击黑色框框内的方格(鼠标变手指)可以选择颜色", MsgBoxStyle.Exclamation, "未选择颜色")
        Else : TextBox1.Text = zhonghe
        End If
    End Sub
    '判断颜色种类数 从而获取
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Calls Button1_Click first so TextBox1 is refreshed from the current zhonghe just before
        ' its text goes to the clipboard.
        If TextBox1.Text <> "" Then
            Button1_Click(Nothing, Nothing)
            ' Clearing first drops whatever data the clipboard held before the text is set.
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(TextBox1.Text)
            ' The "已复制" caption and light blue colour last until the pointer leaves the button,
            ' when Button2_MouseLeave restores them.
            Button2.Text = "已复制"
            Button2.BackColor = Color.FromArgb(192, 192, 255)
        End If
    End Sub
    ''' <summary>
    ''' When ticked, the explosion colour dialog offers only solid colours and hides the
    ''' custom-colour section. PictureBox1_Click sets this box when loading a preset, and a state
    ''' change runs this handler, so the dialog follows the preset.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            ColoDialog.AllowFullOpen = False
            ColoDialog.SolidColorOnly = True
        Else : ColoDialog.AllowFullOpen = True
            ColoDialog.SolidColorOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Greys out all ten explosion labels and empties their slots, so Button1 refuses until a new
    ''' colour is picked. The next dialog for a label opens at Gainsboro. PictureBox1_Click reuses
    ''' this reset before loading colours.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        LabColor1.BackColor = Color.Gainsboro
        LabColor2.BackColor = Color.Gainsboro
        LabColor3.BackColor = Color.Gainsboro
        LabColor4.BackColor = Color.Gainsboro
        LabColor5.BackColor = Color.Gainsboro
        LabColor6.BackColor = Color.Gainsboro
        LabColor7.BackColor = Color.Gainsboro
        LabColor8.BackColor = Color.Gainsboro
        LabColor9.BackColor = Color.Gainsboro
        LabColor10.BackColor = Color.Gainsboro
        colo1 = ""
        colo2 = ""
        colo3 = ""
        colo4 = ""
        colo5 = ""
        colo6 = ""
        colo7 = ""
        colo8 = ""
        colo9 = ""
        colo10 = ""
    End Sub

    ''' <summary>
    ''' Same restriction switch as CheckBox3, applied to the fade colour dialog ColoDialogdi.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            ColoDialogdi.AllowFullOpen = False
            ColoDialogdi.SolidColorOnly = True
        Else : ColoDialogdi.AllowFullOpen = True
            ColoDialogdi.SolidColorOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the ten fade slots. With all of them empty the command still has a FadeColors list,
    ''' just with no values in it.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        LabColordi1.BackColor = Color.Gainsboro
        LabColordi2.BackColor = Color.Gainsboro
        LabColordi3.BackColor = Color.Gainsboro
        LabColordi4.BackColor = Color.Gainsboro
        LabColordi5.BackColor = Color.Gainsboro
        LabColordi6.BackColor = Color.Gainsboro
        LabColordi7.BackColor = Color.Gainsboro
        LabColordi8.BackColor = Color.Gainsboro
        LabColordi9.BackColor = Color.Gainsboro
        LabColordi10.BackColor = Color.Gainsboro
        colodi1 = ""
        colodi2 = ""
        colodi3 = ""
        colodi4 = ""
        colodi5 = ""
        colodi6 = ""
        colodi7 = ""
        colodi8 = ""
        colodi9 = ""
        colodi10 = ""
    End Sub
    '爆炸/掉落全部颜色清空

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' The suggested file name is a fixed prefix followed by the current month and day (MMdd)
        ' and time (HHmmss), ten digits in all.
        Dim SaveFileDialog1 = New SaveFileDialog

        SaveFileDialog1.Filter = "预设文件|*.fipre"
        SaveFileDialog1.Title = "保存设置为预设文件"
        SaveFileDialog1.FileName = "烟花工厂预设文件" + Format(Now, "MMdd") + Format(Now, "HHmmss")
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Splitting the chosen file name and rejoining it with "\" gives the full path that
            ' every write below targets.
            Dim strPath$ = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
            Dim strName$ = System.IO.Path.GetFileName(SaveFileDialog1.FileName)
            '预设文件
            If RadioButton1.Checked = True Then
                ' types is "1" for the rocket form and "2" otherwise. The loader treats only "2"
                ' as the star form.
                WritePrivateProfileString("Effect", "types", "1", strPath & "\" & strName)
            Else
                WritePrivateProfileString("Effect", "types", "2", strPath & "\" & strName)
            End If
            ' SelectedIndex and the NumericUpDown values are passed where String parameters are
            ' declared, so they are converted implicitly to their text.
            WritePrivateProfileString("Effect", "shape", ComboBox1.SelectedIndex, strPath & "\" & strName)
            WritePrivateProfileString("Effect", "flight", NumericUpDown1.Value, strPath & "\" & strName)
            ' Each check box is stored as "0" or "1", and the loader ticks the box only for "1".
            If CheckBox1.Checked = False Then
                WritePrivateProfileString("Effect", "flicker", "0", strPath & "\" & strName)
            Else
                WritePrivateProfileString("Effect", "flicker", "1", strPath & "\" & strName)
            End If
            If CheckBox2.Checked = False Then
                WritePrivateProfileString("Effect", "drag", "0", strPath & "\" & strName)
            Else
                WritePrivateProfileString("Effect", "drag", "1", strPath & "\" & strName)
            End If
            WritePrivateProfileString("Effect", "number", NumericUpDown2.Value, strPath & "\" & strName)
            If CheckBox3.Checked = False Then
                WritePrivateProfileString("Effect", "Solid", "0", strPath & "\" & strName)
            Else
                WritePrivateProfileString("Effect", "Solid", "1", strPath & "\" & strName)
            End If
            If CheckBox4.Checked = False Then
                WritePrivateProfileString("Effect", "Soliddi", "0", strPath & "\" & strName)
            Else
                WritePrivateProfileString("Effect", "Soliddi", "1", strPath & "\" & strName)
            End If

            ' An empty slot is written as "000000", the same default the loader uses for a missing
            ' key. A filled slot loses its trailing comma, so "16744448," is stored as "16744448".
            If colo1 = "" Then
                WritePrivateProfileString("BoomColour", "co1", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("BoomColour", "co1", colo1.Substring(0, colo1.Length - 1), strPath & "\" & strName)
            End If
            If colo2 = "" Then
                WritePrivateProfileString("BoomColour", "co2", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("BoomColour", "co2", colo2.Substring(0, colo2.Length - 1), strPath & "\" & strName)
            End If
            If colo3 = "" Then
                WritePrivateProfileString("BoomColour", "co3", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("BoomColour", "co3", colo3.Substring(0, colo3.Length - 1), strPath & "\" & strName)
            End If
            If colo4 = "" Then
                WritePrivateProfileString("BoomColour", "co4", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("BoomColour", "co4", colo4.Substring(0, colo4.Length - 1), strPath & "\" & strName)
            End If
            If colo5 = "" Then
                WritePrivateProfileString("BoomColour", "co5", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("BoomColour", "co5", colo5.Substring(0, colo5.Length - 1), strPath & "\" & strName)
            End If
            If colo6 = "" Then
                WritePrivateProfileString("BoomColour", "co6", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("BoomColour", "co6", colo6.Substring(0, colo6.Length - 1), strPath & "\" & strName)
            End If
            If colo7 = "" Then
                WritePrivateProfileString("BoomColour", "co7", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("BoomColour", "co7", colo7.Substring(0, colo7.Length - 1), strPath & "\" & strName)
            End If
            If colo8 = "" Then
                WritePrivateProfileString("BoomColour", "co8", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("BoomColour", "co8", colo8.Substring(0, colo8.Length - 1), strPath & "\" & strName)
            End If
            If colo9 = "" Then
                WritePrivateProfileString("BoomColour", "co9", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("BoomColour", "co9", colo9.Substring(0, colo9.Length - 1), strPath & "\" & strName)
            End If
            If colo10 = "" Then
                WritePrivateProfileString("BoomColour", "co10", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("BoomColour", "co10", colo10.Substring(0, colo10.Length - 1), strPath & "\" & strName)
            End If
            '爆炸颜色

            If colodi1 = "" Then
                ' Fade colours go to their own FallColour section under keys codi1 to codi10,
                ' mirroring the BoomColour layout.
                WritePrivateProfileString("FallColour", "codi1", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("FallColour", "codi1", colodi1.Substring(0, colodi1.Length - 1), strPath & "\" & strName)
            End If
            If colodi2 = "" Then
                WritePrivateProfileString("FallColour", "codi2", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("FallColour", "codi2", colodi2.Substring(0, colodi2.Length - 1), strPath & "\" & strName)
            End If
            If colodi3 = "" Then
                WritePrivateProfileString("FallColour", "codi3", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("FallColour", "codi3", colodi3.Substring(0, colodi3.Length - 1), strPath & "\" & strName)
            End If
            If colodi4 = "" Then
                WritePrivateProfileString("FallColour", "codi4", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("FallColour", "codi4", colodi4.Substring(0, colodi4.Length - 1), strPath & "\" & strName)
            End If
            If colodi5 = "" Then
                WritePrivateProfileString("FallColour", "codi5", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("FallColour", "codi5", colodi5.Substring(0, colodi5.Length - 1), strPath & "\" & strName)
            End If
            If colodi6 = "" Then
                WritePrivateProfileString("FallColour", "codi6", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("FallColour", "codi6", colodi6.Substring(0, colodi6.Length - 1), strPath & "\" & strName)
            End If
            If colodi7 = "" Then
                WritePrivateProfileString("FallColour", "codi7", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("FallColour", "codi7", colodi7.Substring(0, colodi7.Length - 1), strPath & "\" & strName)
            End If
            If colodi8 = "" Then
                WritePrivateProfileString("FallColour", "codi8", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("FallColour", "codi8", colodi8.Substring(0, colodi8.Length - 1), strPath & "\" & strName)
            End If
            If colodi9 = "" Then
                WritePrivateProfileString("FallColour", "codi9", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("FallColour", "codi9", colodi9.Substring(0, colodi9.Length - 1), strPath & "\" & strName)
            End If
            If colodi10 = "" Then
                WritePrivateProfileString("FallColour", "codi10", "000000", strPath & "\" & strName)
            Else : WritePrivateProfileString("FallColour", "codi10", colodi10.Substring(0, colodi10.Length - 1), strPath & "\" & strName)
            End If
            '掉落颜色

            MsgBox("您的设置(包括颜色)已保存成功! 文件路径在:" & vbCrLf & strPath & "\" & strName & vbCrLf & "您可以将这个预设文件共享给其他玩家读取使用", MsgBoxStyle.Information, "预设文件保存成功")
        End If
    End Sub

    ''' <summary>
    ''' Reads the keys in the order PictureBox2_Click writes them, each through the same steps. It
    ''' refills a 100-character buffer, lets GetPrivateProfileString write the value followed by
    ''' Chr(0), and keeps only the text before that Chr(0).
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim Result As String, sType, types
        Dim OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.Filter = "预设文件|*.fipre|所有格式文件|*.*"
        ' Cancelling the dialog leaves every control and colour slot untouched.
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim strPath$ = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
        Dim strName$ = System.IO.Path.GetFileName(OpenFileDialog1.FileName)
        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("Effect", "types", "1", Result, 100, strPath & "\" & strName)
        ' For a stored "2", Result begins "2" then Chr(0), so InStr returns 2 and Left keeps one
        ' character.
        types = Strings.Left(Result, InStr(Result, Chr(0)) - 1)

        ' Any value other than "2", including the missing-key default "1", selects the rocket
        ' form.
        If types = "2" Then
            RadioButton2.Checked = True
        Else
            RadioButton1.Checked = True
        End If
        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("Effect", "shape", "0", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        ' From here to the end of the method, On Error Resume Next is in effect, so any runtime
        ' error skips to the next statement and loading continues. For example, a stored shape
        ' index outside ComboBox1's items leaves the previous selection.
        On Error Resume Next
        ComboBox1.SelectedIndex = Val(sType)
        Result = New String(CChar(" "), 100)
        ' A missing flight key defaults to "1.5". Val parses with a period as the decimal
        ' separator whatever the system culture.
        GetPrivateProfileString("Effect", "flight", "1.5", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        On Error Resume Next
        ' A value outside the spinner's Minimum to Maximum range raises an error; under the active
        ' error handling it is skipped, and the old value stays.
        NumericUpDown1.Value = Val(sType)

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("Effect", "flicker", "0", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        ' Label8 is borrowed as a scratch holder for each value read; the end of the method gives
        ' it its fixed caption back.
        Label8.Text = sType
        If Label8.Text = "1" Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("Effect", "drag", "0", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        Label8.Text = sType
        If Label8.Text = "1" Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If
        Result = New String(CChar(" "), 100)
        ' A missing count defaults to "64", the same starting value shulian has.
        GetPrivateProfileString("Effect", "number", "64", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        On Error Resume Next
        NumericUpDown2.Value = Val(sType)
        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("Effect", "Solid", "0", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        Label8.Text = sType
        If Label8.Text = "1" Then
            ' Changing CheckBox3 here fires CheckBox3_CheckedChanged when the state actually
            ' changes, which reapplies the dialog restrictions.
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If
        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("Effect", "Soliddi", "0", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        Label8.Text = sType
        If Label8.Text = "1" Then
            CheckBox4.Checked = True
        Else
            CheckBox4.Checked = False
        End If
        ' Both colour rows are reset first, so a slot that the preset leaves empty does not keep
        ' a colour set before loading.
        Button4_Click(Nothing, Nothing)
        Button5_Click(Nothing, Nothing)
        Result = New String(CChar(" "), 100)
        ' co1 is read with the default "000000", so a missing key behaves like a slot saved as
        ' empty.
        GetPrivateProfileString("BoomColour", "co1", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        ' Val gives a Double, and the "000000" string is converted to the number 0 for the
        ' comparison. So a slot saved as empty, and any value that parses to 0, is skipped, except
        ' "0", which is how black is saved.
        If Val(sType) <> "000000" Or sType = "0" Then
            ' Each slot was saved as R*65536 + G*256 + B, so the low byte is B and the high byte
            ' is R.
            Dim blue = CInt(Val(sType) And &HFF&)
            ' Masking keeps bits 8 to 15 and dividing by 256 moves them down. For 16744448, And
            ' &HFF00 gives 32768, and 32768 / 256 = 128. The division yields a Double, which CInt
            ' turns back into an integer.
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            ' For 16744448, And &HFF0000 keeps 16711680, and 16711680 / 65536 = 255, so the label
            ' shows (255, 128, 0) again.
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColor1.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            ' The slot gets its trailing comma back so it concatenates exactly like a slot set by
            ' a colour click.
            colo1 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("BoomColour", "co2", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        ' Same decode as co1; only the key, label and field differ for each remaining explosion
        ' slot.
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColor2.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colo2 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("BoomColour", "co3", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColor3.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colo3 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("BoomColour", "co4", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColor4.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colo4 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("BoomColour", "co5", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColor5.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colo5 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("BoomColour", "co6", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        ' A slot saved as "0" (black) passes the test through its second clause and decodes to (0,
        ' 0, 0).
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColor6.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colo6 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("BoomColour", "co7", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColor7.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colo7 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("BoomColour", "co8", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColor8.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colo8 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("BoomColour", "co9", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColor9.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colo9 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("BoomColour", "co10", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        ' co10 is the last explosion slot; after it every colo field holds either a decoded value
        ' or the empty string left by Button4_Click.
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColor10.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colo10 = Label8.Text + ","
        End If
        '爆炸颜色

        Result = New String(CChar(" "), 100)
        ' Fade colours are decoded the same way from the FallColour section into the LabColordi
        ' labels and colodi fields.
        GetPrivateProfileString("FallColour", "codi1", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColordi1.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colodi1 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("FallColour", "codi2", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColordi2.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colodi2 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("FallColour", "codi3", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColordi3.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colodi3 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("FallColour", "codi4", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColordi4.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colodi4 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("FallColour", "codi5", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColordi5.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colodi5 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("FallColour", "codi6", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        ' A key holding text that Val cannot parse yields 0 and is skipped like an empty slot, so
        ' that slot stays at the Gainsboro reset.
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColordi6.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colodi6 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("FallColour", "codi7", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColordi7.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colodi7 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("FallColour", "codi8", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColordi8.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colodi8 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("FallColour", "codi9", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColordi9.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colodi9 = Label8.Text + ","
        End If

        Result = New String(CChar(" "), 100)
        GetPrivateProfileString("FallColour", "codi10", "000000", Result, 100, strPath & "\" & strName)
        sType = Strings.Left(Result, InStr(Result, Chr(0)) - 1)
        ' Last fade slot; after this, Label8 stops being used as scratch and its caption is
        ' restored.
        If Val(sType) <> "000000" Or sType = "0" Then
            Dim blue = CInt(Val(sType) And &HFF&)
            Dim green = CInt((Val(sType) And &HFF00&) / &H100&)
            Dim red = CInt((Val(sType) And &HFF0000) / &H10000)
            LabColordi10.BackColor = Color.FromArgb(red, green, blue)
            Label8.Text = sType
            colodi10 = Label8.Text + ","
        End If
        '掉落颜色

        Label8.Text = "个"
    End Sub

    ''' <summary>
    ''' Fade slot 5, packed like the others; for example pure blue (0,0,255) is stored as "255,".
    ''' </summary>
    Private Sub LabColordi5_Click(sender As Object, e As EventArgs) Handles LabColordi5.Click
        ColoDialogdi.Color = LabColordi5.BackColor
        If ColoDialogdi.ShowDialog() = DialogResult.OK Then
            LabColordi5.BackColor = ColoDialogdi.Color
            Dim r = ColoDialogdi.Color.R
            Dim g = ColoDialogdi.Color.G
            Dim b = ColoDialogdi.Color.B
            colodi5 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' Shows a fixed information box with the program's about text; it changes no state.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        MsgBox("开发者：示例作者 - QQ：12345678" & vbCrLf & _
               "邮箱：author@mail.example" & vbCrLf & _
               "编译语言:  Visual Basic.NET" & vbCrLf & _
               "软件框架：.NET Framework 4.8" & vbCrLf & _
               "初次创建日期: 2023年11月21日" & vbCrLf & _
               "最后更新日期: 2023年11月25日" & vbCrLf & _
               "©2023~2024示例作者 永久保留所有权利" & vbCrLf & _
               "3DMGAME游戏网 - mod.3dmgame.com", MsgBoxStyle.Information, "关于")
    End Sub

    ''' <summary>
    ''' For example pure green (0,255,0) gives 0 + 255*256 + 0 = 65280, stored as "65280,".
    ''' </summary>
    Private Sub LabColordi4_Click(sender As Object, e As EventArgs) Handles LabColordi4.Click
        ColoDialogdi.Color = LabColordi4.BackColor
        If ColoDialogdi.ShowDialog() = DialogResult.OK Then
            LabColordi4.BackColor = ColoDialogdi.Color
            Dim r = ColoDialogdi.Color.R
            Dim g = ColoDialogdi.Color.G
            Dim b = ColoDialogdi.Color.B
            colodi4 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' Fade slot 3; picking black here stores "0,", which the preset saver writes as "0".
    ''' </summary>
    Private Sub LabColordi3_Click(sender As Object, e As EventArgs) Handles LabColordi3.Click
        ColoDialogdi.Color = LabColordi3.BackColor
        If ColoDialogdi.ShowDialog() = DialogResult.OK Then
            LabColordi3.BackColor = ColoDialogdi.Color
            Dim r = ColoDialogdi.Color.R
            Dim g = ColoDialogdi.Color.G
            Dim b = ColoDialogdi.Color.B
            colodi3 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' Fade slot 2; its value appears in the fade list after colodi1 and before colodi3.
    ''' </summary>
    Private Sub LabColordi2_Click(sender As Object, e As EventArgs) Handles LabColordi2.Click
        ColoDialogdi.Color = LabColordi2.BackColor
        If ColoDialogdi.ShowDialog() = DialogResult.OK Then
            LabColordi2.BackColor = ColoDialogdi.Color
            Dim r = ColoDialogdi.Color.R
            Dim g = ColoDialogdi.Color.G
            Dim b = ColoDialogdi.Color.B
            colodi2 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' After a Button5 reset the dialog opens at Gainsboro, because it is seeded from the label's
    ''' BackColor.
    ''' </summary>
    Private Sub LabColordi1_Click(sender As Object, e As EventArgs) Handles LabColordi1.Click
        ColoDialogdi.Color = LabColordi1.BackColor
        If ColoDialogdi.ShowDialog() = DialogResult.OK Then
            LabColordi1.BackColor = ColoDialogdi.Color
            Dim r = ColoDialogdi.Color.R
            Dim g = ColoDialogdi.Color.G
            Dim b = ColoDialogdi.Color.B
            colodi1 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' Explosion slots use ColoDialog, whose full-open and solid-only settings CheckBox3 controls.
    ''' </summary>
    Private Sub LabColor8_Click(sender As Object, e As EventArgs) Handles LabColor8.Click
        ColoDialog.Color = LabColor8.BackColor
        If ColoDialog.ShowDialog() = DialogResult.OK Then
            LabColor8.BackColor = ColoDialog.Color
            Dim r = ColoDialog.Color.R
            Dim g = ColoDialog.Color.G
            Dim b = ColoDialog.Color.B
            colo8 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' Explosion slot 9; it is written to the preset under key co9 and read back into LabColor9.
    ''' </summary>
    Private Sub LabColor9_Click(sender As Object, e As EventArgs) Handles LabColor9.Click
        ColoDialog.Color = LabColor9.BackColor
        If ColoDialog.ShowDialog() = DialogResult.OK Then
            LabColor9.BackColor = ColoDialog.Color
            Dim r = ColoDialog.Color.R
            Dim g = ColoDialog.Color.G
            Dim b = ColoDialog.Color.B
            colo9 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' colo10 is the last explosion slot, so its value sits directly before "],FadeColors:[I;" in
    ''' baozys.
    ''' </summary>
    Private Sub LabColor10_Click(sender As Object, e As EventArgs) Handles LabColor10.Click
        ColoDialog.Color = LabColor10.BackColor
        If ColoDialog.ShowDialog() = DialogResult.OK Then
            LabColor10.BackColor = ColoDialog.Color
            Dim r = ColoDialog.Color.R
            Dim g = ColoDialog.Color.G
            Dim b = ColoDialog.Color.B
            colo10 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' Explosion slot 7, packed the same way as every other slot.
    ''' </summary>
    Private Sub LabColor7_Click(sender As Object, e As EventArgs) Handles LabColor7.Click
        ColoDialog.Color = LabColor7.BackColor
        If ColoDialog.ShowDialog() = DialogResult.OK Then
            LabColor7.BackColor = ColoDialog.Color
            Dim r = ColoDialog.Color.R
            Dim g = ColoDialog.Color.G
            Dim b = ColoDialog.Color.B
            colo7 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' Explosion slot 6; picking a colour here is enough to let Button1 show the command.
    ''' </summary>
    Private Sub LabColor6_Click(sender As Object, e As EventArgs) Handles LabColor6.Click
        ColoDialog.Color = LabColor6.BackColor
        If ColoDialog.ShowDialog() = DialogResult.OK Then
            LabColor6.BackColor = ColoDialog.Color
            Dim r = ColoDialog.Color.R
            Dim g = ColoDialog.Color.G
            Dim b = ColoDialog.Color.B
            colo6 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' Explosion slot 5; its label colour and colo5 stay in step because both change only on OK.
    ''' </summary>
    Private Sub LabColor5_Click(sender As Object, e As EventArgs) Handles LabColor5.Click
        ColoDialog.Color = LabColor5.BackColor
        If ColoDialog.ShowDialog() = DialogResult.OK Then
            LabColor5.BackColor = ColoDialog.Color
            Dim r = ColoDialog.Color.R
            Dim g = ColoDialog.Color.G
            Dim b = ColoDialog.Color.B
            colo5 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' Explosion slot 4; Button4_Click clears it together with the other nine.
    ''' </summary>
    Private Sub LabColor4_Click(sender As Object, e As EventArgs) Handles LabColor4.Click
        ColoDialog.Color = LabColor4.BackColor
        If ColoDialog.ShowDialog() = DialogResult.OK Then
            LabColor4.BackColor = ColoDialog.Color
            Dim r = ColoDialog.Color.R
            Dim g = ColoDialog.Color.G
            Dim b = ColoDialog.Color.B
            colo4 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' Explosion slot 3; its value follows colo2 in the Colors list whatever order the colours were
    ''' picked in.
    ''' </summary>
    Private Sub LabColor3_Click(sender As Object, e As EventArgs) Handles LabColor3.Click
        ColoDialog.Color = LabColor3.BackColor
        If ColoDialog.ShowDialog() = DialogResult.OK Then
            LabColor3.BackColor = ColoDialog.Color
            Dim r = ColoDialog.Color.R
            Dim g = ColoDialog.Color.G
            Dim b = ColoDialog.Color.B
            colo3 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    Private Sub LabColor1_Click(sender As Object, e As EventArgs) Handles LabColor1.Click
        ColoDialog.Color = LabColor1.BackColor
        If ColoDialog.ShowDialog() = DialogResult.OK Then
            LabColor1.BackColor = ColoDialog.Color
            Dim r = ColoDialog.Color.R
            Dim g = ColoDialog.Color.G
            Dim b = ColoDialog.Color.B
            ' White (255,255,255) gives 16711680 + 65280 + 255 = 16777215, the largest value a
            ' slot can hold.
            colo1 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    ''' <summary>
    ''' colo2 comes second in the Colors list even if it is picked before colo1.
    ''' </summary>
    Private Sub LabColor2_Click(sender As Object, e As EventArgs) Handles LabColor2.Click
        ColoDialog.Color = LabColor2.BackColor
        If ColoDialog.ShowDialog() = DialogResult.OK Then
            LabColor2.BackColor = ColoDialog.Color
            Dim r = ColoDialog.Color.R
            Dim g = ColoDialog.Color.G
            Dim b = ColoDialog.Color.B
            colo2 = CStr(r * 65536 + g * 256 + b) + ","
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Timer1_Tick reads ComboBox1.SelectedIndex rather than its text, so the shape in the
        ' command depends on which item this text selects.
        ComboBox1.Text = "小型球状"
    End Sub

    Private Sub Button2_MouseLeave(sender As Object, e As EventArgs) Handles Button2.MouseLeave
        ' Restores the caption and light green colour that Button2_Click replaces after a copy.
        Button2.Text = "复制"
        Button2.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

End Class
