Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the program's windows as it does itself, and answers the modal dialogs that their
''' handlers open, as a user would.
''' </summary>
Module Dialogs

    ''' <summary>The main window as My.Application makes it: the default instance of Form1.</summary>
    Function MainWindow() As notepad.Form1
        notepad.My.MyProject.Forms.Form1.Show()
        Return notepad.My.MyProject.Forms.Form1
    End Function

    ''' <summary>
    ''' Runs click; each modal form that opens meanwhile, the newest first, is handed to the next
    ''' answer. The timer ticks inside the dialog's own message loop.
    ''' </summary>
    Sub Answer(ByVal click As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim answered As Integer
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Nothing
                                   For Each open As Form In Application.OpenForms
                                       If open.Modal AndAlso open.Visible Then
                                           dialog = open
                                       End If
                                   Next
                                   If dialog IsNot Nothing AndAlso answered < answers.Length Then
                                       answered += 1
                                       answers(answered - 1)(dialog)
                                   End If
                               End Sub
        timer.Start()
        click()
        timer.Dispose()
        Assert.Equal(answers.Length, answered)
    End Sub

    ''' <summary>
    ''' Types a name into a file dialog's file name box and presses Open or Save after the tick, so
    ''' that the timer can answer a prompt that this raises.
    ''' </summary>
    Function ChooseFile(ByVal name As String) As Action(Of Form)
        Return Sub(dialog)
                   dialog.ActiveControl.Text = name
                   dialog.BeginInvoke(New Action(Sub() Confirm(dialog)))
               End Sub
    End Function

    Sub Confirm(ByVal dialog As Form)
        dialog.AcceptButton.PerformClick()
    End Sub

    Sub Cancel(ByVal dialog As Form)
        dialog.CancelButton.PerformClick()
    End Sub

    ''' <summary>Clicks a colour dialog's base colour at index and then OK.</summary>
    Function ChooseColour(ByVal index As Integer, ByVal chosen As Action(Of Color)) As Action(Of Form)
        Return Sub(dialog)
                   Dim swatch As Control = dialog.Controls.Cast(Of Control)().First(Function(c) c.Controls.Count > 40).Controls(index)
                   swatch.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(swatch, {EventArgs.Empty})
                   chosen(CType(swatch.GetType().GetProperty("InternalColor").GetValue(swatch, Nothing), Color))
                   dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
               End Sub
    End Function

    ''' <summary>Reads a message box's text, then closes it with its OK button.</summary>
    Function ReadMessage(ByVal read As Action(Of String)) As Action(Of Form)
        Return Sub(box)
                   read(CStr(box.GetType().GetProperty("UIAMessage", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box, Nothing)))
                   box.Close()
               End Sub
    End Function
End Module
