Imports System.IO

''' <summary>
''' Each test drives the main window through the toolbar buttons and menu items a user clicks, and
''' answers any dialog they open with the Dialogs helpers. Tests don't run in parallel, and most of
''' them reuse the default Form1 instance that MainWindow shows.
''' </summary>
Public Class Form1Tests

    <Fact>
    Sub StartOpensTheMainWindowWithItsMenusAndToolbar()
        Dim title As String = Nothing
        Dim menus As New List(Of String)
        Dim toolbar As New List(Of String)
        ' The timer is started before Main, whose message loop then runs the tick. The handler
        ' inspects the window that Main opened and then closes it, which lets Main return.
        Dim timer As New Timer With {.Interval = 500}
        AddHandler timer.Tick, Sub()
                                   ' Stopped first so the handler runs only once; after the close
                                   ' no Form1 is left, and Single would throw on a later tick.
                                   timer.Stop()
                                   Dim window As Form1 = Application.OpenForms.OfType(Of Form1)().Single()
                                   title = window.Text
                                   For Each menu As ToolStripItem In window.ToolStrip1.Items
                                       Dim dropDown = TryCast(menu, ToolStripDropDownButton)
                                       If dropDown IsNot Nothing Then
                                           ' A drop-down counts as a menu only if its drop-down
                                           ' actually appears when shown; it is hidden again
                                           ' before the next item.
                                           dropDown.ShowDropDown()
                                           If dropDown.DropDown.Visible Then menus.Add(menu.Text)
                                           dropDown.HideDropDown()
                                       ElseIf TypeOf menu Is ToolStripButton Then
                                           menus.Add(menu.Text)
                                       End If
                                   Next
                                   ' Only the buttons of the second strip are collected, in their
                                   ' order, so separators there don't count.
                                   toolbar.AddRange(From item In window.ToolStrip2.Items.OfType(Of ToolStripButton)() Select item.Text)
                                   window.Close()
                               End Sub
        timer.Start()
        ' The program's own Main: it returns when the main window is closed.
        GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        timer.Dispose()
        Assert.Equal("sys™ SimpleWriter", title)
        ' Order matters, because Assert.Equal compares the collections element by element.
        Assert.Equal({"Datei", "Bearbeiten", "Format", "Extras", "?"}, menus)
        Assert.Equal({"Neu", "Öffnen", "Speichern", "Drucken", "Ausschneiden", "Kopieren", "Einfügen", "Info"}, toolbar)
    End Sub

    <Fact>
    Sub NeuEmptiesTheTextAndKeepsTheFont()
        Using window = MainWindow()
            window.RichTextBox1.Font = New Font(FontFamily.GenericSerif, 20)
            window.RichTextBox1.Text = "Hallo"
            ' Neu must clear the text without resetting the 20-point font set above.
            window.NeuToolStripButton.PerformClick()
            Assert.Equal("", window.RichTextBox1.Text)
            Assert.Equal(20, window.RichTextBox1.Font.Size)
        End Using
    End Sub

    <Fact>
    Sub ÖffnenLoadsRtfAsRichTextAndAllElseAsPlainText()
        ' A fresh folder with a random name, so that files from other runs can't be picked up.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' The extension is upper case, and the file must still load as rich text.
        Dim rtf = Path.Combine(folder, "rot.RTF")
        ' Minimal RTF whose one-entry colour table makes the word rot red.
        File.WriteAllText(rtf, "{\rtf1\ansi{\colortbl;\red255\green0\blue0;}\cf1 rot\par}")
        Dim txt = Path.Combine(folder, "roh.txt")
        ' RTF markup in a .txt file must arrive verbatim, without being parsed.
        File.WriteAllText(txt, "{\rtf1 roh}")
        Dim noRtf = Path.Combine(folder, "kein.rtf")
        File.WriteAllText(noRtf, "kein RTF")
        Using window = MainWindow()
            ' The toolbar button and the menu item get the same checks.
            For Each öffnen As ToolStripItem In {window.ÖffnenToolStripButton, window.ÖffnenToolStripMenuItem}
                ' Cleared so that text left by the previous pass can't satisfy the assertions.
                window.RichTextBox1.Clear()
                Answer(AddressOf öffnen.PerformClick, ChooseFile(rtf))
                ' Trim allows for a line end after the loaded paragraph.
                Assert.Equal("rot", window.RichTextBox1.Text.Trim())
                window.RichTextBox1.Select(0, 1)
                ' Compared as ARGB values, since Color equality also compares how a colour was
                ' named.
                Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), window.RichTextBox1.SelectionColor.ToArgb())

                Answer(AddressOf öffnen.PerformClick, ChooseFile(txt))
                Assert.Equal("{\rtf1 roh}", window.RichTextBox1.Text)

                ' LoadFile throws on it under .NET and reads it as plain text under Mono; either way
                ' no error leaves the handler.
                Answer(AddressOf öffnen.PerformClick, ChooseFile(noRtf))
            Next
        End Using
    End Sub

    <Fact>
    Sub SpeichernWritesRtfOnlyForARtfName()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Using window = MainWindow()
            ' The whole text is made red, so a rich-text save must carry red in its colour table.
            window.RichTextBox1.Text = "rot"
            window.RichTextBox1.SelectAll()
            window.RichTextBox1.SelectionColor = Color.Red
            For Each speichern As ToolStripItem In {window.SpeichernToolStripButton, window.SpeichernToolStripMenuItem}
                ' Only the .rtf name may give RTF, while .txt and .html must hold the plain text.
                For Each name In {"a.rtf", "a.txt", "a.html"}
                    Dim file = Path.Combine(folder, name)
                    ' Deleted first so that ReadAllText sees this save's output and not that of an
                    ' earlier pass.
                    IO.File.Delete(file)
                    Answer(AddressOf speichern.PerformClick, ChooseFile(file))
                    Dim written = IO.File.ReadAllText(file)
                    If name = "a.rtf" Then
                        Assert.StartsWith("{\rtf", written)
                        Assert.Contains("\red255\green0\blue0", written)
                    Else
                        ' TrimEnd allows for a trailing line end after the plain text.
                        Assert.Equal("rot", written.TrimEnd())
                    End If
                Next

                ' A file that can't be written, here one locked by another stream, is reported.
                Dim locked = Path.Combine(folder, "gesperrt.txt")
                ' FileShare.None keeps the program from opening the file while lock is open, and
                ' creating it also means the file already exists.
                Using lock = File.Open(locked, FileMode.Create, FileAccess.ReadWrite, FileShare.None)
                    Dim message As String = Nothing
                    ' Three modals are answered in turn. The save dialog gets the name, the prompt
                    ' that pressing Save raises for an existing file is confirmed, and the error
                    ' message box is read.
                    Answer(AddressOf speichern.PerformClick, ChooseFile(locked), AddressOf Confirm, ReadMessage(Sub(m) message = m))
                    Assert.StartsWith("Die Datei konnte nicht gespeichert werden", message)
                End Using
            Next
        End Using
    End Sub

    <Fact>
    Sub AusschneidenKopierenEinfügenGoThroughTheClipboard()
        Using window = MainWindow()
            Dim text = window.RichTextBox1
            ' Both sets run cut, copy and paste in the same order on a freshly reset text.
            For Each clicks In {New ToolStripItem() {window.AusschneidenToolStripButton, window.KopierenToolStripButton, window.EinfügenToolStripButton},
                                New ToolStripItem() {window.AusschneidenToolStripMenuItem, window.KopierenToolStripMenuItem, window.EinfügenToolStripMenuItem}}
                text.Text = "eins zwei"
                ' Selects eins with its space, five characters, so cutting leaves zwei.
                text.Select(0, 5)
                clicks(0).PerformClick()
                Assert.Equal("zwei", text.Text)
                Assert.Equal("eins ", Clipboard.GetText())
                ' Selects all four characters of zwei, so copying must replace the cut text on the
                ' clipboard.
                text.Select(0, 4)
                clicks(1).PerformClick()
                Assert.Equal("zwei", Clipboard.GetText())
                ' An empty selection at offset 4, the end of zwei, so pasting appends and gives
                ' zwei plus zwei.
                text.Select(4, 0)
                clicks(2).PerformClick()
                ' Mono pastes the copied rich text with the line end of its last paragraph.
                Assert.Equal("zweizwei", text.Text.TrimEnd())
            Next
        End Using
    End Sub

    <Fact>
    Sub RückgängigAndWiederherstellen()
        Using window = MainWindow()
            ' Inserted at the caret as one edit, which undo must remove whole and redo must
            ' restore.
            window.RichTextBox1.SelectedText = "Hallo"
            window.RückgängigToolStripMenuItem.PerformClick()
            Assert.Equal("", window.RichTextBox1.Text)
            window.WiederherstellenToolStripMenuItem.PerformClick()
            Assert.Equal("Hallo", window.RichTextBox1.Text)
        End Using
    End Sub

    <Fact>
    Sub AllesAuswählenSelectsTheWholeText()
        Using window = MainWindow()
            window.RichTextBox1.Text = "eins zwei"
            ' An empty selection is set first, so the assertion shows that the menu item did the
            ' selecting.
            window.RichTextBox1.Select(0, 0)
            window.AllesAuswählenToolStripMenuItem.PerformClick()
            Assert.Equal("eins zwei", window.RichTextBox1.SelectedText)
        End Using
    End Sub

    <Fact>
    Sub FormatDialogsApplyOkToTheWholeTextAndCancelChangesNothing()
        Using window = MainWindow()
            Dim text = window.RichTextBox1
            Dim chosen As Color
            ' Base colour 3 is clicked and reported through chosen, and that colour must then be
            ' the text's fore colour.
            Answer(AddressOf window.SchriftfarbeToolStripMenuItem.PerformClick, ChooseColour(3, Sub(c) chosen = c))
            Assert.Equal(chosen.ToArgb(), text.ForeColor.ToArgb())
            Answer(AddressOf window.HintergrundfarbeToolStripMenuItem.PerformClick, ChooseColour(5, Sub(c) chosen = c))
            Assert.Equal(chosen.ToArgb(), text.BackColor.ToArgb())
            ' The font dialog's size list is found as the list that holds 20, and that size is
            ' picked before OK.
            Answer(AddressOf window.SchriftartToolStripMenuItem.PerformClick,
                   Sub(dialog)
                       dialog.Controls.OfType(Of ListBox)().First(Function(list) list.Items.Contains("20")).SelectedItem = "20"
                       Confirm(dialog)
                   End Sub)
            Assert.Equal(20, text.Font.Size)

            ' The current settings are kept here, and cancelling each of the three dialogs must
            ' leave them untouched.
            Dim fore = text.ForeColor, back = text.BackColor, font = text.Font
            Answer(AddressOf window.SchriftfarbeToolStripMenuItem.PerformClick, AddressOf Cancel)
            Answer(AddressOf window.HintergrundfarbeToolStripMenuItem.PerformClick, AddressOf Cancel)
            Answer(AddressOf window.SchriftartToolStripMenuItem.PerformClick, AddressOf Cancel)
            Assert.Equal(fore, text.ForeColor)
            Assert.Equal(back, text.BackColor)
            Assert.Equal(font, text.Font)
        End Using
    End Sub

    <Fact>
    Sub SchließenClosesTheMainWindow()
        ' Not in Using, because closing the shown window through the menu disposes it, and the
        ' assertion checks exactly that.
        Dim window = MainWindow()
        window.SchließenToolStripMenuItem.PerformClick()
        Assert.True(window.IsDisposed)
    End Sub

    <Fact>
    Sub InfoAndQuestionMarkShowTheProgramsName()
        Using window = MainWindow()
            ' Both buttons must open a message box whose text is exactly the program's name.
            For Each button As ToolStripItem In {window.HilfeToolStripButton, window.FragezeichenToolStripButton}
                Dim message As String = Nothing
                Answer(AddressOf button.PerformClick, ReadMessage(Sub(m) message = m))
                Assert.Equal("sys™ SimpleWriter", message)
            Next
        End Using
    End Sub

    <Fact>
    Sub TrayIconShowsTheWindowsIconAndBalloonAndDoubleClickBringsTheWindowBack()
        ' The default instance is taken before it is shown, so the balloon handler is attached
        ' before Show.
        Using window = notepad.My.MyProject.Forms.Form1
            Dim balloons As Integer
            AddHandler window.NotifyIcon1.BalloonTipShown, Sub() balloons += 1
            window.Show()
            Assert.Same(window.Icon, window.NotifyIcon1.Icon)
            ' Showing the window must raise exactly one balloon.
            Assert.Equal(1, balloons)

            window.WindowState = FormWindowState.Minimized
            window.Hide()
            ' With the window minimised and hidden, a left double-click is raised through
            ' NotifyIcon's protected OnMouseDoubleClick, reached by reflection. The window must
            ' then come back visible and in the Normal state.
            GetType(NotifyIcon).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(window.NotifyIcon1, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
            Assert.True(window.Visible)
            Assert.Equal(FormWindowState.Normal, window.WindowState)
        End Using
    End Sub

    <Fact>
    Sub DruckenPrintsALongTextWholeOverMorePages()
        ' The folder watched for the PDF that each print job produces.
        Dim pdfs = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' 120 lines, Zeile 1 to Zeile 120, which is more than one page holds.
        Dim lines = Enumerable.Range(1, 120).Select(Function(n) "Zeile " & n).ToArray()
        Using window = MainWindow()
            window.RichTextBox1.Text = String.Join(vbLf, lines)
            For Each drucken As ToolStripItem In {window.DruckenToolStripMenuItem, window.DruckenToolStripButton}
                ' The files already there are remembered, so that Except finds the new job's PDF.
                Dim before = If(Directory.Exists(pdfs), Directory.GetFiles(pdfs), {})
                ' Confirm presses the print dialog's accept button.
                Answer(AddressOf drucken.PerformClick, AddressOf Confirm)
                ' The printer stand-in writes each job as a PDF a moment later.
                Dim pdf As String = Nothing
                ' Polls up to 60 times at 500 ms, about 30 seconds in all, for a new PDF.
                For wait = 1 To 60
                    pdf = If(Directory.Exists(pdfs), Directory.GetFiles(pdfs).Except(before).FirstOrDefault(), Nothing)
                    If pdf IsNot Nothing Then Exit For
                    Threading.Thread.Sleep(500)
                Next
                Assert.NotNull(pdf)
                Threading.Thread.Sleep(1000)
                ' With - as the output, pdftotext writes the text to standard output, which is
                ' read whole below.
                Dim pdftotext = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim printed = pdftotext.StandardOutput.ReadToEnd()
                ' pdftotext ends each page with a form feed, ChrW(12), so more than one non-blank
                ' part means more than one page.
                Assert.True(printed.Split(ChrW(12)).Count(Function(page) page.Trim() <> "") > 1)
                ' Split on line feeds and form feeds, then trimmed and with blanks dropped, the
                ' printed lines must be exactly the 120 given, in order, with none lost or
                ' repeated at a page break.
                Assert.Equal(lines, printed.Split({vbLf, ChrW(12)}, StringSplitOptions.RemoveEmptyEntries).Select(Function(line) line.Trim()).Where(Function(line) line <> ""))
            Next
        End Using
    End Sub
End Class
