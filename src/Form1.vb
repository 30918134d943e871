' A German-labelled text editor built around RichTextBox1, where toolbar buttons and menu items
' call the same editing, file, formatting and print operations. The open and save handlers exist
' once per control and must be kept in step. Files ending in .rtf are read and written as rich
' text, and every other extension, .html included, as plain text. Printing runs across several
' PrintPage events, which share their position through the printedChars field, and that field goes
' back to 0 after the last page. At load a tray icon is shown, and double-clicking it brings the
' window back.
Imports System.IO

Public Class Form1

    Private Sub NeuToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripButton.Click
        RichTextBox1.Clear()
    End Sub

    Private Sub ÖffnenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripButton.Click
        Try
            Dim openFileDialog As New OpenFileDialog()

            openFileDialog.Title = "Datei Öffnen"
            openFileDialog.Filter = "Text Dateien (*.txt)|*.txt|Rich Text Format (*.rtf)|*.rtf|HTML Webseiten (*.html)|*.html|Alle Dateien (*.*)|*.*"
            If openFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The extension is lowercased so ".RTF" also takes the rich-text path; a name
                ' without an extension gives an empty string and falls through to plain text.
                If Path.GetExtension(openFileDialog.FileName).ToLower() = ".rtf" Then
                    ' The one-argument LoadFile expects RTF content, so a file named .rtf that
                    ' isn't RTF throws and lands in the Catch below.
                    RichTextBox1.LoadFile(openFileDialog.FileName)
                Else
                    ' HTML files arrive as plain text, so their tags show up literally in the
                    ' editor.
                    RichTextBox1.LoadFile(openFileDialog.FileName, RichTextBoxStreamType.PlainText)
                End If
            End If
        Catch ex As Exception
            ' Any failure, whether a bad path, missing access or invalid RTF, ends here as a
            ' message box instead of an unhandled exception.
            MsgBox("Die Datei konnte nicht geöffnet werden: " & ex.Message)
        End Try
    End Sub

    Private Sub SpeichernToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripButton.Click
        Try
            Dim saveFileDialog As New SaveFileDialog()
            saveFileDialog.Title = "Datei Speichern"
            saveFileDialog.Filter = "Text Dateien (*.txt)|*.txt|Rich Text Format (*.rtf)|*.rtf|HTML Webseiten (*.html)|*.html|Alle Dateien (*.*)|*.*"
            ' Cancelling the dialog writes nothing.
            If saveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Path.GetExtension(saveFileDialog.FileName).ToLower() = ".rtf" Then
                    RichTextBox1.SaveFile(saveFileDialog.FileName, RichTextBoxStreamType.RichText)
                Else
                    ' Every non-.rtf name is saved as plain text, which drops all formatting; a
                    ' .html name gets the raw text with no markup added.
                    RichTextBox1.SaveFile(saveFileDialog.FileName, RichTextBoxStreamType.PlainText)
                End If
            End If
        Catch ex As Exception
            MsgBox("Die Datei konnte nicht gespeichert werden: " & ex.Message)
        End Try
    End Sub

    Private Sub AusschneidenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusschneidenToolStripButton.Click
        RichTextBox1.Cut()
    End Sub

    Private Sub KopierenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopierenToolStripButton.Click
        RichTextBox1.Copy()
    End Sub

    Private Sub EinfügenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinfügenToolStripButton.Click
        RichTextBox1.Paste()

    End Sub

    Private Sub SchließenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchließenToolStripMenuItem.Click
        Close()
    End Sub

    ''' <summary>
    ''' This repeats the toolbar's open logic, so a change to the filter or the extension rule
    ''' belongs in both places.
    ''' </summary>
    Private Sub ÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripMenuItem.Click
        Try
            Dim openFileDialog As New OpenFileDialog()

            openFileDialog.Title = "Datei Öffnen"
            openFileDialog.Filter = "Text Dateien (*.txt)|*.txt|Rich Text Format (*.rtf)|*.rtf|HTML Webseiten (*.html)|*.html|Alle Dateien (*.*)|*.*"
            If openFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Path.GetExtension(openFileDialog.FileName).ToLower() = ".rtf" Then
                    RichTextBox1.LoadFile(openFileDialog.FileName)
                Else
                    RichTextBox1.LoadFile(openFileDialog.FileName, RichTextBoxStreamType.PlainText)
                End If
            End If
        Catch ex As Exception
            MsgBox("Die Datei konnte nicht geöffnet werden: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This repeats the toolbar's save logic; keep the two copies identical.
    ''' </summary>
    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        Try
            Dim saveFileDialog As New SaveFileDialog()
            saveFileDialog.Title = "Datei Speichern"
            saveFileDialog.Filter = "Text Dateien (*.txt)|*.txt|Rich Text Format (*.rtf)|*.rtf|HTML Webseiten (*.html)|*.html|Alle Dateien (*.*)|*.*"
            If saveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Path.GetExtension(saveFileDialog.FileName).ToLower() = ".rtf" Then
                    RichTextBox1.SaveFile(saveFileDialog.FileName, RichTextBoxStreamType.RichText)
                Else
                    RichTextBox1.SaveFile(saveFileDialog.FileName, RichTextBoxStreamType.PlainText)
                End If
            End If
        Catch ex As Exception
            MsgBox("Die Datei konnte nicht gespeichert werden: " & ex.Message)
        End Try


    End Sub

    Private Sub KopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopierenToolStripMenuItem.Click
        RichTextBox1.Copy()

    End Sub

    Private Sub EinfügenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinfügenToolStripMenuItem.Click
        RichTextBox1.Paste()

    End Sub

    Private Sub AusschneidenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusschneidenToolStripMenuItem.Click
        RichTextBox1.Cut()

    End Sub

    Private Sub RückgängigToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RückgängigToolStripMenuItem.Click
        ' Undo and Redo work on the RichTextBox's own edit history, so loading or clearing affects
        ' what they can reach.
        RichTextBox1.Undo()

    End Sub

    Private Sub WiederherstellenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WiederherstellenToolStripMenuItem.Click
        RichTextBox1.Redo()

    End Sub

    Private Sub SchriftfarbeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchriftfarbeToolStripMenuItem.Click
        Try
            Dim colorDialog As New ColorDialog
            ' Seeding the dialog with the current colour makes it open on what the user already
            ' sees.
            colorDialog.Color = RichTextBox1.ForeColor
            If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' ForeColor is set on the whole control, not on the selected text.
                RichTextBox1.ForeColor = colorDialog.Color
            End If
        Catch ex As Exception
        End Try


    End Sub

    Private Sub SchriftartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchriftartToolStripMenuItem.Click
        Try
            Dim fontDialog As New FontDialog
            ' The dialog starts from the current font, so pressing OK without changes keeps it.
            fontDialog.Font = RichTextBox1.Font
            If fontDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                RichTextBox1.Font = fontDialog.Font
            End If
        Catch ex As Exception
        End Try


    End Sub

    Private Sub HintergrundfarbeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HintergrundfarbeToolStripMenuItem.Click
        Try
            Dim colorDialog As New ColorDialog
            colorDialog.Color = RichTextBox1.BackColor
            If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' BackColor likewise covers the whole editing area.
                RichTextBox1.BackColor = colorDialog.Color
            End If
        Catch ex As Exception
        End Try


    End Sub

    Private Sub DruckenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripButton.Click
        ' Linking the dialog to the document lets the printer chosen in the dialog apply to this
        ' document.
        PrintDialog1.Document = PrintDocument1
        ' Starting from the document's settings carries the previous print's choices into the
        ' dialog.
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintDialog1.AllowSomePages = True
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The settings are copied back so Print uses whatever was picked in the dialog.
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            ' Print raises PrintPage again and again until a handler sets HasMorePages to False.
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub DruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripMenuItem.Click
        PrintDialog1.Document = PrintDocument1
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintDialog1.AllowSomePages = True
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub AllesAuswählenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllesAuswählenToolStripMenuItem.Click
        RichTextBox1.SelectAll()

    End Sub

    Private Sub HTMLTesterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTMLTesterToolStripMenuItem.Click
        ' Form2 is the default instance, so a second click shows the same form again instead of
        ' opening another one.
        Form2.Show()

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        ' Show runs before the state check in case the window was hidden; restoring from Minimized
        ' then lets Activate bring it to the front.
        Show()
        If WindowState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Normal
        End If
        Activate()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tray icon has no icon of its own in the designer; without one it never appears.
        NotifyIcon1.Icon = Icon
        ' The timeout is 3000 ms; Windows may clamp the time the balloon actually stays up.
        NotifyIcon1.ShowBalloonTip(3000)

    End Sub

    Private Sub HilfeToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripButton.Click
        ' The message box only shows the window's caption text; the question-mark button below
        ' does the same.
        MsgBox(Text)

    End Sub

    Private Sub FragezeichenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FragezeichenToolStripButton.Click
        MsgBox(Text)

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Prints what fits inside the margins from where the last page stopped; the rest goes
        ' on a further page.
        ' Mono measures text on a printer page in points whatever the page unit, so the page is
        ' measured and drawn in points; the margins come in hundredths of an inch.
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' Scaling by 0.72 turns hundredths of an inch into points: a 100-unit margin becomes 72
        ' points, which is one inch.
        Dim margins As New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
        ' LineLimit lays out only whole lines, so the chars count stops at the last line that fits
        ' completely and no half-clipped line is drawn.
        Dim format As New StringFormat(StringFormatFlags.LineLimit)
        ' printedChars is the offset where the previous page stopped; it is 0 for the first page.
        Dim rest As String = RichTextBox1.Text.Substring(printedChars)
        Dim chars, lines As Integer
        ' chars receives how many characters of rest fit in the margin box, and that count drives
        ' both the substring below and the next page's offset.
        e.Graphics.MeasureString(rest, RichTextBox1.Font, margins.Size, format, chars, lines)
        Using brush As New SolidBrush(RichTextBox1.ForeColor)
            e.Graphics.DrawString(rest.Substring(0, chars), RichTextBox1.Font, brush, margins, format)
        End Using
        ' Example: with 5000 characters and 1800 fitting per page, the offsets go 1800, 3600,
        ' 5000, giving three pages.
        printedChars += chars
        ' Empty text gives chars = 0 and 0 < 0 is False, so exactly one blank page prints.
        e.HasMorePages = printedChars < RichTextBox1.Text.Length
        If Not e.HasMorePages Then
            ' Resetting the offset makes the next print job start again from the first character.
            printedChars = 0
        End If

    End Sub

    ''' <summary>
    ''' This holds the print position between PrintPage calls; only the print handler reads or
    ''' changes it.
    ''' </summary>
    Private printedChars As Integer
End Class
