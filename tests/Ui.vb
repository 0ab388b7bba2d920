Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as a user does: shows it, lets Timer1 tick, clicks its controls and answers the
''' modal dialogs that a click opens (MsgBox and the common dialogs are forms under Mono).
''' </summary>
Friend Module Ui
    Function Open() As Form1
        Dim form As New Form1()
        form.Show()
        Wait()
        Return form
    End Function

    ''' <summary>Pumps messages for a while, so that Timer1 (every 10 ms) rebuilds the command.</summary>
    Sub Wait()
        Dim until = Date.Now.AddMilliseconds(100)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    Sub Raise(control As Control, handler As String, e As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>Clicks a button as PerformClick does, or a swatch or image by raising its Click.</summary>
    Sub Click(control As Control)
        If TypeOf control Is Button Then
            DirectCast(control, Button).PerformClick()
        Else
            Raise(control, "OnClick", EventArgs.Empty)
        End If
        Wait()
    End Sub

    ''' <summary>Clicks a control and answers each modal dialog that opens, in turn; returns their captions.</summary>
    Function Answer(control As Control, ParamArray answers As Action(Of Form)()) As List(Of String)
        Dim captions As New List(Of String)
        Dim last As Form = Nothing
        Using timer As New Timer With {.Interval = 20}
            AddHandler timer.Tick, Sub()
                                       Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f IsNot last)
                                       If dialog Is Nothing OrElse captions.Count = answers.Length Then Return
                                       last = dialog
                                       captions.Add(dialog.Text)
                                       answers(captions.Count - 1)(dialog)
                                   End Sub
            timer.Start()
            Click(control)
        End Using
        Return captions
    End Function

    Function Press(button As String) As Action(Of Form)
        Return Sub(dialog) dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
    End Function

    ''' <summary>Types a colour into the colour dialog's Red, Green and Blue boxes, then presses a button.</summary>
    Function Pick(colour As Color, Optional button As String = "OK") As Action(Of Form)
        Return Sub(dialog)
                   Dim boxes = dialog.Controls.OfType(Of TextBox)().Skip(3).ToList()
                   Dim values = {colour.R, colour.G, colour.B}
                   For i = 0 To 2
                       Raise(boxes(i), "OnKeyPress", New KeyPressEventArgs("0"c))
                       boxes(i).Text = CStr(values(i))
                   Next
                   Press(button)(dialog)
               End Sub
    End Function

    ''' <summary>Types a path into a file dialog's file name box and confirms it.</summary>
    Function Choose(path As String, button As String) As Action(Of Form)
        Return Sub(dialog)
                   dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   Press(button)(dialog)
               End Sub
    End Function
End Module
